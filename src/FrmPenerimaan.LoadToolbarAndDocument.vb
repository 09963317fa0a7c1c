' Lets the user open, browse, clear, print and total payment-receipt transactions for the current
' branch. On load it applies user rights, sets the toolbar, fills the sales list and the server
' combo from the database, and resets the Old snapshot fields. Toolbar clicks go to Pclear, PSaved
' (an empty argument for save, "D" for delete), a print form, or Close. FTampil0 loads a saved
' transaction into the controls, the Old fields and DTAR, then matches outstanding invoice
' balances for the header's sales code into those rows and totals them. boobaru marks the form as
' a new or a loaded transaction, and FTampil0 depends on the DtSales columns that Load creates, so
' Load must run first.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient
Partial Public Class FrmPenerimaan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rights are applied before the toolbar is set up. The print button then depends only on the
    ''' module flags intPreview and intPrint.
    ''' </summary>
    Private Sub FrmPenerimaan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Insert your Rights Coding here 
        'Parameter : 1. group user name ; 2. form name
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "terima")
        'End of Insert Rights Coding
        TBarM.Tools(1).SharedProps.Enabled = False   'save
        TBarM.Tools(2).SharedProps.Enabled = False   'delete
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then    'print
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' The tooltip tells the user to press Enter on an empty number for a new transaction, type
        ' a number to load one, or right-click to open the list.
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & _
                         "<INPUT NO. Terima> untuk panggil Transaksi Penerimaan Pembayaran yang sudah ada" & vbCrLf & _
                         "<RightMouse> Daftar No. Terima ")

        ' True means new-transaction mode. FTampil0 sets it to False as soon as it reads a header
        ' row.
        boobaru = True

        ' strformcode is kept on the form because FBrw reuses it as the browse code, "APN" or
        ' "APN2".
        strformcode = "APN"
        Dim EMcorpcls As New ObteNiaTra
        TBoxCons.Text = EMcorpcls.F_formcode(strformcode)

        ' Column index 0 holds the name and index 1 holds the code. FTampil0 relies on this order
        ' to turn a stored sales code back into a display name.
        Dim DCName As New DataColumn
        Dim DCCode As New DataColumn
        DCName.Caption = "Nama"
        DCCode.Caption = "Kode"
        DtSales.Columns.Add(DCName)
        DtSales.Columns.Add(DCCode)
        Dim mycn As New MySqlConnection
        ' The connection is opened inside Try, but the Close after End Try runs whether or not a
        ' query failed.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()

            'ComboBox UserName
            mySQL = "select name, code from master_sales where `status`='1' and branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim MyReader As MySqlDataReader
            MyReader = myCommand.ExecuteReader()
            Dim myrow As DataRow
            While MyReader.Read
                myrow = DtSales.NewRow
                ' Null names or codes become empty strings, so each row always has text in both
                ' columns.
                myrow(0) = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                myrow(1) = IIf(IsDBNull(MyReader.Item("code")), "", MyReader.Item("code"))
                DtSales.Rows.Add(myrow)
            End While

            MyReader.Close()

            ' The combo is cleared before it is refilled, and the GROUP BY makes each sd_bayangan
            ' value appear once, in sorted order.
            CBoxServer.Items.Clear()
            'Server
            mySQL = "select sd_bayangan from master_server where branch=@branch group by sd_bayangan order by sd_bayangan "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                CBoxServer.Items.Add(IIf(IsDBNull(MyReader.Item("sd_bayangan")), "", MyReader.Item("sd_bayangan")))
            End While
            MyReader.Close()

        Catch ex As Exception
            ' An error only shows a message. The sales table and server combo keep whatever rows
            ' were read before the failure.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()

        'Reset error provider
        ErrProv.Clear()

        ' The Old snapshot starts empty. FTampil0 fills it from the header of a loaded
        ' transaction.
        OldStrdst = ""
        OldStrNo = ""
        OldstrRem = ""
        OldDTPTgl = Now()
        OldDecTunai = Nothing
        OldDecEBanking = Nothing
        OldDecBayar = Nothing
        OldStrSales = ""

        ' The table is bound only after it has been filled. The widths apply to the name column
        ' (210) and the code column (80).
        CboSales.DataSource = DtSales
        ' initial bentuk tampilan grid
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 210
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 80

    End Sub
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' The dispatch uses tool positions: 0 clear, 1 save, 2 delete, 3 print, 4 exit. Reordering
        ' the toolbar changes what each button does.
        Select Case e.Tool.Index
            Case 0  'clear
                Call Pclear()
            Case 1  'save
                Call PSaved("")
            Case 2  'del
                Call PSaved("D")
            Case 3  'print 
                ' The print form receives the code shown in TBoxCons and the print permission
                ' flag, and opens as a child of the same MDI parent.
                Dim FPrint As New FrmPenerimaanPrint
                Dim MForm As FrmMain
                MForm = Me.MdiParent
                FPrint.strcons = TBoxCons.Text
                FPrint.intfprint = NorneMexMod.intPrint
                FPrint.MdiParent = MForm
                FPrint.Show()
            Case 4    'exit
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Returns the form to the state Load leaves it in: save and delete disabled, boobaru True, all
    ''' editors at zero or empty, the Old fields reset, DTAR emptied, and focus on the number box.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False   'save
        TBarM.Tools(2).SharedProps.Enabled = False   'delete
        ErrProv.Clear()
        boobaru = True

        TBoxNo.Text = ""
        DTPTgl.Value = Now()
        TBoxRem.Text = ""
        CboSales.Text = ""
        CBoxServer.Text = ""
        CEdtTagih.Value = 0
        CEdtTunai.Value = 0
        CEdtEBanking.Value = 0
        CEdtBayar.Value = 0
        GrdAR.Visible = True
        CEdtBayar.Enabled = False

        'Old
        OldStrdst = ""
        OldStrNo = ""
        OldstrRem = ""
        OldDTPTgl = Now()
        OldDecTunai = Nothing
        OldDecEBanking = Nothing
        OldDecBayar = Nothing
        OldStrSales = ""

        DTAR.Rows.Clear()
        TBoxNo.Focus()
    End Sub
    ''' <summary>
    ''' Clears the shared browse results, opens FrmBrowse1 modally, and returns mybrw1 if the user
    ''' picked something. Otherwise it returns myvar2 unchanged; for example, FBrw("TRNO", "X") with
    ''' nothing picked returns "X". The key is compared case-insensitively, and any other key skips
    ''' the dialog.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""
        Dim myDB As String = ""
        Dim mydts As New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                Dim FBrw1 As New FrmBrowse1
                FBrw1.strtransaksi = strformcode    'Trx Code
                FBrw1.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "trno2"
                Dim FBrw1 As New FrmBrowse1
                ' The suffix turns the "APN" code into "APN2" for the second browse list.
                FBrw1.strtransaksi = strformcode.Trim & "2"  'Trx Code
                FBrw1.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Returns SdA, which is True when at least one header or detail row was read. It uses the
    ''' class-level connection field rather than a local one.
    ''' </summary>
    Function FTampil0(ByVal strtrno As String)
        Dim decine As Decimal
        Dim decbayars As Decimal
        Dim decpayments As Decimal
        Dim decebanks As Decimal

        TBarM.Tools(1).SharedProps.Enabled = False   'save
        TBarM.Tools(2).SharedProps.Enabled = False   'delete
        ' The wait cursor is reset at the end on every path, because errors are caught before that
        ' point.
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = "select distinct `trdate`,`cash`,`ebank`,`penerimaan`,`Remarks`,`cd_sales`,`dst` from `trharfa` where `branch`=@branch and trno=@trno order by `trno`"
        OldStrdst = ""
        ' SdA stays False when neither query returns a row. In that case delete is not enabled.
        Dim SdA = False
        DTAR.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            Dim MyReader As MySqlDataReader
            MyReader = myCommand.ExecuteReader()
            ' If the DISTINCT header query returns more than one row, the last row read sets the
            ' controls and the Old fields.
            While MyReader.Read

                SdA = True
                'Baru
                boobaru = False

                ' This value is overwritten later in the same iteration by the row's dst column.
                ' The check after the Try therefore sees the stored dst, or "" when it is null.
                OldStrdst = "006"
                OldStrNo = strtrno
                OldDTPTgl = If(IsDBNull(MyReader.Item("trdate")), Now, MyReader.GetDateTime("trdate"))
                OldDecTunai = If(IsDBNull(MyReader.Item("cash")), 0D, MyReader.GetDecimal("cash"))
                OldDecEBanking = If(IsDBNull(MyReader.Item("ebank")), 0D, MyReader.GetDecimal("ebank"))
                OldDecBayar = If(IsDBNull(MyReader.Item("penerimaan")), 0D, MyReader.GetDecimal("penerimaan"))
                OldstrRem = IIf(IsDBNull(MyReader.Item("remarks")), "", MyReader.Item("remarks"))
                OldStrSales = IIf(IsDBNull(MyReader.Item("cd_sales")), "", MyReader.Item("cd_sales"))

                TBoxNo.Text = strtrno
                DTPTgl.Value = OldDTPTgl
                CEdtTunai.Value = OldDecTunai
                CEdtEBanking.Value = OldDecEBanking
                CEdtBayar.Value = OldDecBayar
                TBoxRem.Text = OldstrRem

                ' Finds the code in DtSales column 1 and shows the matching name from column 0. If
                ' there is no match, CboSales keeps its current text.
                For i As Integer = 0 To DtSales.Rows.Count - 1
                    If OldStrSales = DtSales.Rows(i).Item(1) Then
                        CboSales.Text = DtSales.Rows(i).Item(0)
                        Exit For
                    End If
                Next i

                OldStrdst = IIf(IsDBNull(MyReader.Item("dst")), "", MyReader.Item("dst"))

            End While
            MyReader.Close()


            '--detil

            'FAR
            mySQL = "select distinct a.`noref`,a.`cash`,a.`ebank`,a.`pembayaran`,a.`line`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay` from `trdarfa` a, `master_customer` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='3' and a.`trno`=@trno and a.`branch`=@branch "
            ' Each UNION branch joins trdarfa to a different master table by type_cust (3
            ' customer, 2 supplier, 1 branch, 4 sales) to get the name. Detail rows with no
            ' matching master record are left out, and UNION drops duplicate rows.
            mySQL = mySQL & " UNION select distinct a.`noref`,a.`cash`,a.`ebank`,a.`pembayaran`,a.`line`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay` from `trdarfa` a, `master_supplier` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='2' and a.`trno`=@trno and a.`branch`=@branch "
            mySQL = mySQL & " UNION select distinct a.`noref`,a.`cash`,a.`ebank`,a.`pembayaran`,a.`line`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay` from `trdarfa` a, `master_branch` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='1' and a.`trno`=@trno and a.`branch`=@branch "
            mySQL = mySQL & " UNION select distinct a.`noref`,a.`cash`,a.`ebank`,a.`pembayaran`,a.`line`,a.`inv_cons`,a.`inv_no`,a.`type_cust`,a.`cd_cust`,b.`name`,a.`dt_due_pay` from `trdarfa` a, `master_sales` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='4' and a.`trno`=@trno and a.`branch`=@branch "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            MyReader = myCommand.ExecuteReader()
            Dim ix As Integer
            Dim detcd_cust As String
            Dim detinv_cons As String
            Dim detinv_no As Integer
            Dim detdt_due_pay As DateTime
            Dim detcash As Decimal
            Dim detebank As Decimal
            Dim detpem As Decimal
            Dim detline As Integer
            Dim detnoref As String
            Dim detnama As String
            Dim detcodecust As String
            ' ix gives each detail row a 1-based sequence number, written to column 0.
            ix = 0
            While MyReader.Read
                detnoref = IIf(IsDBNull(MyReader.Item("noref")), "", MyReader.Item("noref"))
                detcodecust = IIf(IsDBNull(MyReader.Item("type_cust")), "", MyReader.Item("type_cust"))
                detcd_cust = IIf(IsDBNull(MyReader.Item("cd_cust")), "", MyReader.Item("cd_cust"))
                detinv_cons = IIf(IsDBNull(MyReader.Item("inv_cons")), "", MyReader.Item("inv_cons"))
                detinv_no = If(IsDBNull(MyReader.Item("inv_no")), 0, MyReader.GetInt32("inv_no"))
                detdt_due_pay = If(IsDBNull(MyReader.Item("dt_due_pay")), Now, MyReader.GetDateTime("dt_due_pay"))
                detcash = If(IsDBNull(MyReader.Item("cash")), 0D, MyReader.GetDecimal("cash"))
                detebank = If(IsDBNull(MyReader.Item("ebank")), 0D, MyReader.GetDecimal("ebank"))
                detpem = If(IsDBNull(MyReader.Item("pembayaran")), 0D, MyReader.GetDecimal("pembayaran"))
                detline = If(IsDBNull(MyReader.Item("line")), 0, MyReader.GetInt32("line"))
                ' These running totals replace the header amounts in the editors at the end of the
                ' method.
                decbayars = decbayars + detpem
                decpayments = decpayments + detcash
                decebanks = decebanks + detebank
                detnama = IIf(IsDBNull(MyReader.Item("name")), "", MyReader.Item("name"))
                ix = ix + 1
                Dim dtProsesrow As DataRow = DTAR.NewRow
                dtProsesrow(0) = ix
                dtProsesrow(2) = detnoref
                dtProsesrow(4) = detcash
                dtProsesrow(7) = detline
                dtProsesrow(8) = detcash
                ' Column 9 pads inv_cons to three characters before the number; for example, "IN"
                ' and 45 give "IN 45".
                dtProsesrow(9) = detinv_cons & Space(3 - detinv_cons.Length) & detinv_no
                dtProsesrow(10) = detcodecust
                dtProsesrow(11) = detnama
                dtProsesrow(12) = detcd_cust
                dtProsesrow(13) = detinv_cons
                dtProsesrow(14) = detinv_no
                dtProsesrow(15) = detdt_due_pay.Date
                dtProsesrow(16) = detebank
                dtProsesrow(17) = detebank
                dtProsesrow(18) = detpem
                ' Column 19 becomes "T" when cash is positive and "E" when ebank is positive. "E"
                ' wins when both are positive, and the column stays unset when neither is.
                If dtProsesrow(4) > 0 Then
                    dtProsesrow(19) = "T"
                End If
                If dtProsesrow(16) > 0 Then
                    dtProsesrow(19) = "E"
                End If
                DTAR.Rows.Add(dtProsesrow)
                SdA = True
            End While
            MyReader.Close()

            Dim Ecls As New ObteNiaTra
            'FAR Digabung dengan Invoice serta AP
            Dim userinvid As String
            ' The "INV" form code is compared with inv_cons in column 13 to pick out the detail
            ' rows that belong to invoices.
            userinvid = Ecls.F_formcode("INV")

            ' The outstanding amount is tagihan minus penerimaan; for example, 500 billed and 200
            ' received gives 300. It is matched on reference, code and number, and only the first
            ' matching row gets column 3 and adds to decine.
            mySQL = "select distinct `trno`,`no_faktur`,`tagihan`-`penerimaan` as `tagihan` from `trhinvfa` where `branch`=@branch and `cd_sales`=@sales"

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' OldStrSales comes from the header loop. FTampil0 does not reset it, so with no
            ' header row the value left by Load, Pclear or a previous load is used.
            myCommand.Parameters.AddWithValue("@sales", OldStrSales)
            MyReader = myCommand.ExecuteReader()
            While MyReader.Read
                detinv_no = If(IsDBNull(MyReader.Item("trno")), 0, MyReader.GetInt32("trno"))
                detnoref = IIf(IsDBNull(MyReader.Item("no_faktur")), "", MyReader.Item("no_faktur"))
                detpem = If(IsDBNull(MyReader.Item("tagihan")), 0D, MyReader.GetDecimal("tagihan"))
                For Each dtProsesrow As DataRow In DTAR.Rows
                    If dtProsesrow(2).ToString.Trim = detnoref.Trim And dtProsesrow(13).ToString.Trim = userinvid.Trim And dtProsesrow(14) = detinv_no Then
                        dtProsesrow(3) = detpem
                        decine = decine + detpem
                        Exit For
                    End If
                Next
            End While

            MyReader.Close()

            userinvid = Ecls.F_formcode("APA")
            ' This second pass uses the "APA" code against trharsafa and matches on code and
            ' number only, since no reference is selected.
            mySQL = "select distinct `trno`,`tagihan`-`penerimaan` as `tagihan` from `trharsafa` where `branch`=@branch and `cd_sales`=@sales"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@sales", OldStrSales)
            MyReader = myCommand.ExecuteReader()

            While MyReader.Read
                detinv_no = If(IsDBNull(MyReader.Item("trno")), 0, MyReader.GetInt32("trno"))
                detpem = If(IsDBNull(MyReader.Item("tagihan")), 0D, MyReader.GetDecimal("tagihan"))
                For Each dtProsesrow As DataRow In DTAR.Rows
                    If dtProsesrow(13).ToString.Trim = userinvid.Trim And dtProsesrow(14) = detinv_no Then
                        dtProsesrow(3) = detpem
                        decine = decine + detpem
                        Exit For
                    End If
                Next
            End While
            MyReader.Close()

            ' decine is the sum of the matched outstanding balances. The three detail totals
            ' replace the values set from the header.
            CEdtTagih.Value = decine
            CEdtBayar.Value = decbayars
            CEdtTunai.Value = decpayments
            CEdtEBanking.Value = decebanks


        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        If SdA = True Then
            ' Delete is enabled only when something was loaded, dst is not "006", and the user's
            ' delete flag is 1. Save stays disabled.
            If OldStrdst <> "006" Then
                'ep cek delete
                If NorneMexMod.intDelete = 1 Then
                    TBarM.Tools(2).SharedProps.Enabled = True   'delete
                End If
            End If
        End If
        Me.Cursor = Cursors.Default
        Return SdA
    End Function
End Class
