' Saves, updates or deletes a receipt: the header goes to trharfa and the payment lines to
' trdarfa, all inside one MySQL transaction. It also moves focus through the header fields
' (number, date, salesman, remarks, grid) and enables toolbar tool 1 when a field differs from its
' loaded copy. PSaved works by comparing the controls with the Old* fields set when a record is
' loaded, so it builds SQL only for what changed. boobaru marks a new record, and intCreate,
' intEdit and OldStrdst decide which changes may enable saving. Every save attempt that reaches
' the database ends in Pclear.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Partial Public Class FrmPenerimaan
    Inherits System.Windows.Forms.Form
#Region "Declaration"

#End Region
#Region "Procedure"


    ''' <summary>
    ''' With strstat "D" the only statement run is a DELETE of the trharfa header row for this
    ''' branch and number. Any other value inserts a header when boobaru is True, or updates changed
    ''' header columns otherwise, and then writes the grid's qualifying detail lines.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)

        Dim intArNo As Integer
        Dim strTgl As String
        Dim strcrcode, StrIN As String
        Dim ICnt As Integer
        Dim CekSave As Boolean = False
        ' This copy keeps the salesman as loaded, because OldStrSales is overwritten from the
        ' combo further down. The header update compares the two to decide whether cd_sales
        ' changed.
        Dim strOldSales As String = OldStrSales
        Dim trans As MySqlTransaction = Nothing
        Dim clspro As New ObteNiaTra
        ' Only a period code of "O" lets the save go on; any other code stops before a connection
        ' is opened.
        Dim Period As String = clspro.F_Period(DTPTgl.Value)
        'check periode diff
        If Period <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Exit Sub
        End If
        ' The closing check runs only when BooPOSEdit is False and intspecial is 0. When F_edit
        ' reports 1 for the date, the save stops.
        If BooPOSEdit = False And intspecial = 0 Then
            Dim intClosed As Integer = clspro.F_edit(DTPTgl.Value)
            If BooPOSEdit = False And intClosed = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Exit Sub
            End If
            BooPOSEdit = False
        End If

        ' A user with none of the create, edit or delete rights is stopped here, whatever strstat
        ' asks for.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If
        ' Each failed check only marks its control through ErrProv and sets CekSave. The single
        ' exit below then leaves with every failing field marked at once.
        If CboSales.Text = "" Then
            ErrProv.SetError(Me.CboSales, "Salesman tidak boleh kosong")
            CekSave = True
        ElseIf CboSales.ActiveRow Is Nothing Then
            ErrProv.SetError(Me.CboSales, "Salesman tidak boleh kosong")
            CekSave = True
        Else
            ' The salesman code from cell 1 of the selected row becomes the cd_sales value on
            ' insert, and on update when it differs from the loaded salesman.
            OldStrSales = CboSales.ActiveRow.Cells(1).Text
        End If


        If CEdtBayar.Value = 0 Then
            ErrProv.SetError(Me.CEdtBayar, "Total Penerimaan tidak boleh nol(0)")
            CekSave = True
        End If
        ' For an existing record the trimmed number must still equal the loaded one. For example,
        ' " 15" against "15" passes. The error is shown on the date picker.
        If Not boobaru And Not TBoxNo.Text.Trim = OldStrNo.Trim Then
            ErrProv.SetError(Me.DTPTgl, "NO. Invoice tidak boleh diganti")
            CekSave = True
        End If


        If CekSave Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        myCommand = New MySqlCommand(mySQL, mycn)
        ' The connection is created fresh for each save and is opened only inside the Try, so an
        ' open failure is caught and reported.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        ' Both the header date and each detail due date are sent as eight-digit yyyyMMdd strings.
        strTgl = DTPTgl.Value.ToString("yyyyMMdd")
        StrIN = ""
        strcrcode = ""
        ICnt = 0
        Try
            mycn.Open()
            trans = mycn.BeginTransaction()
            If boobaru = True Then
                ' A new record takes its number from F_Generate for the branch and form code. A
                ' result of 0 means no running number is set up, and the method returns before any
                ' statement runs.
                intArNo = clspro.F_Generate(strgbra, strformcode)
                If intArNo = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' An existing record reuses the number in TBoxNo. Text that is not numeric throws
                ' here and lands in the Catch below.
                intArNo = Integer.Parse(TBoxNo.Text)

            End If
            mySQL = ""
            If strstat = "D" Then 'delete
                mySQL = "DELETE FROM trharfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn, trans)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", intArNo)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    mySQL = "INSERT INTO trharfa(`user_edit`,`grpe`, `branch`" & _
                       ",`trno`,`trdate`,`cash`,`ebank`,`penerimaan`,`Remarks`,`cd_sales`)"

                    mySQL = mySQL & " VALUES(@user,@grp,@branch,@trno,@trdate,@cash,@ebank,@penerimaan,@remarks,@sales)"

                Else
                    'update 
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If

                    End If
                    If Not TBoxRem.Text = OldstrRem Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If
                    If Not CEdtTunai.Value = OldDecTunai Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cash`=@cash"
                        Else
                            mySQL = mySQL & ",`cash`=@cash"
                        End If
                    End If
                    If Not CEdtEBanking.Value = OldDecEBanking Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ebank`=@ebank"
                        Else
                            mySQL = mySQL & ",`ebank`=@ebank"
                        End If
                    End If
                    If Not CEdtBayar.Value = OldDecBayar Then
                        If mySQL.Trim = "" Then
                            mySQL = "`penerimaan`=@penerimaan"
                        Else
                            mySQL = mySQL & ",`penerimaan`=@penerimaan"
                        End If
                    End If
                    ' OldStrSales now holds the combo's salesman and strOldSales the loaded one,
                    ' so a different value adds cd_sales.
                    If Not OldStrSales = strOldSales Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_sales`=@sales"
                        Else
                            mySQL = mySQL & ",`cd_sales`=@sales"
                        End If
                    End If
                    ' When nothing in the header changed, mySQL stays empty and no header update
                    ' runs, but the detail lines are still processed. The audit columns are
                    ' prepended only when there is something else to set.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL

                        mySQL = "UPDATE `trharfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno "

                    End If
                End If
                ' One parameter set serves both the insert and the update. The update only uses
                ' the placeholders its SET list names.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn, trans)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", intArNo)
                    myCommand.Parameters.AddWithValue("@trdate", strTgl)
                    myCommand.Parameters.AddWithValue("@cash", CEdtTunai.Value)
                    myCommand.Parameters.AddWithValue("@ebank", CEdtEBanking.Value)
                    myCommand.Parameters.AddWithValue("@penerimaan", CEdtBayar.Value)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    myCommand.Parameters.AddWithValue("@sales", OldStrSales)
                    myCommand.ExecuteNonQuery()
                End If
                Dim row As UltraGridRow
                Dim strrefno As String
                Dim StrSQL0, StrSQL2 As String
                Dim dbCash, dbEB, dbtoPay As Decimal
                Dim strconsno, strhcnotype, strTrnType As String
                Dim intLine As Integer
                Dim SRN As Short
                Dim PaidNo As Short
                Dim ptransNo As Short
                Dim dttgl As Date
                Dim intPrm As Integer = 0
                Dim prmDetail As New List(Of MySqlParameter)
                StrSQL0 = ""
                StrSQL2 = ""
                ' Grid cells are read by position. Cell 2 is the reference, 18 the amount paid, 4
                ' cash, 16 e-banking, 5 and 6 the new-line and paid flags, 7 the stored detail
                ' line, and 10, 12, 13, 14 and 15 the type, customer, consignment, invoice number
                ' and due date.
                For Each row In GrdAR.Rows
                    strrefno = row.Cells(2).Text
                    dbtoPay = CDec(row.Cells(18).Value)
                    dbCash = CDec(row.Cells(4).Value)
                    dbEB = CDec(row.Cells(16).Value)
                    ptransNo = CShort(row.Cells(5).Value)
                    PaidNo = CShort(row.Cells(6).Value)
                    SRN = CShort(row.Cells(7).Value)
                    strhcnotype = row.Cells(10).Text
                    strTrnType = row.Cells(12).Text
                    strconsno = row.Cells(13).Text
                    intLine = CInt(row.Cells(14).Value)
                    ' A due date that cannot be converted falls back to today's date instead of
                    ' failing the save.
                    Try
                        dttgl = CDate(row.Cells(15).Value)
                    Catch ex As Exception
                        dttgl = Now.Date
                    End Try
                    ' And binds tighter than Or, so this reads (dbtoPay <> 0 And ptransNo = 1) Or
                    ' PaidNo = 1. A new line with a zero amount is skipped, while a paid line is
                    ' written even at zero. When both flags are 1, the insert branch wins.
                    If dbtoPay <> 0 And ptransNo = 1 Or PaidNo = 1 Then
                        mySQL = ""
                        ' The counter suffixes every per-row parameter so the names stay unique
                        ' within one command. For example, the second qualifying row uses @noref2,
                        ' @cash2 and so on.
                        intPrm = intPrm + 1
                        If ptransNo = 1 Then 'new transaction
                            prmDetail.Add(New MySqlParameter("@noref" & intPrm, strrefno))
                            prmDetail.Add(New MySqlParameter("@cash" & intPrm, dbCash))
                            prmDetail.Add(New MySqlParameter("@ebank" & intPrm, dbEB))
                            prmDetail.Add(New MySqlParameter("@bayar" & intPrm, dbtoPay))
                            prmDetail.Add(New MySqlParameter("@cons" & intPrm, strconsno))
                            prmDetail.Add(New MySqlParameter("@invno" & intPrm, intLine))
                            prmDetail.Add(New MySqlParameter("@type" & intPrm, strhcnotype))
                            prmDetail.Add(New MySqlParameter("@cust" & intPrm, strTrnType))
                            prmDetail.Add(New MySqlParameter("@due" & intPrm, dttgl.ToString("yyyyMMdd")))
                            ' New lines are gathered into one multi-row VALUES list, so a single
                            ' INSERT adds them all.
                            If StrSQL0 = "" Then
                                StrSQL0 = " VALUES(@user,@grp,@branch,@trno,@noref" & intPrm & ",@cash" & intPrm & ",@ebank" & intPrm & ",@bayar" & intPrm & ",@cons" & intPrm & ",@invno" & intPrm & ",@type" & intPrm & ",@cust" & intPrm & ",@due" & intPrm & ") "
                            Else
                                StrSQL0 = StrSQL0 & ",(@user,@grp,@branch,@trno,@noref" & intPrm & ",@cash" & intPrm & ",@ebank" & intPrm & ",@bayar" & intPrm & ",@cons" & intPrm & ",@invno" & intPrm & ",@type" & intPrm & ",@cust" & intPrm & ",@due" & intPrm & ")"
                            End If
                            'end of new transaction
                        ElseIf PaidNo = 1 Then
                            ' An existing line is updated by its stored line number SRN. Each
                            ' UPDATE ends with ";" and they are joined with spaces into one text.
                            prmDetail.Add(New MySqlParameter("@noref" & intPrm, strrefno))
                            prmDetail.Add(New MySqlParameter("@cash" & intPrm, dbCash))
                            prmDetail.Add(New MySqlParameter("@ebank" & intPrm, dbEB))
                            prmDetail.Add(New MySqlParameter("@bayar" & intPrm, dbtoPay))
                            prmDetail.Add(New MySqlParameter("@line" & intPrm, SRN))
                            mySQL = "`user_update`=@user,`grpu`=@grp,`noref`=@noref" & intPrm & ",`cash`=@cash" & intPrm & ",`ebank`=@ebank" & intPrm & ",`pembayaran`=@bayar" & intPrm
                            mySQL = "UPDATE `trdarfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line" & intPrm & ";"
                            If StrSQL2 = "" Then
                                StrSQL2 = mySQL
                            Else
                                StrSQL2 = StrSQL2 & " " & mySQL
                            End If
                        End If


                    End If

                Next row
                If StrSQL0 <> "" Then
                    ' The column list must keep the order of each VALUES tuple. @type fills
                    ' type_cust, @cust (the cell 12 text) fills cd_cust, and @invno fills inv_no.
                    StrSQL0 = "INSERT INTO `trdarfa`(`user_edit`,`grpe`,`branch`,`trno`,`noref`,`cash`,`ebank`,`pembayaran`,`inv_cons`,`inv_no`,`type_cust`,`cd_cust`,`dt_due_pay`) " & StrSQL0 & ";"
                End If

                If StrSQL0 <> "" Or StrSQL2 <> "" Then
                    ' The updates come before the insert in one command text, and a single
                    ' ExecuteNonQuery runs them all in the same transaction. @user, @grp, @branch
                    ' and @trno are added once and shared by every statement.
                    StrSQL0 = StrSQL2 & " " & StrSQL0
                    myCommand = New MySqlCommand(StrSQL0, mycn, trans)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", intArNo)
                    For Each prm As MySqlParameter In prmDetail
                        myCommand.Parameters.Add(prm)
                    Next
                    myCommand.ExecuteNonQuery()
                End If


            End If
            ' The commit is reached only if every statement succeeded. Any exception, including a
            ' parse failure, goes to PRollback and shows the message.
            trans.Commit()
            strTgl = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intArNo & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intArNo & " telah disimpan ")
            End If
        Catch ex As Exception
            PRollback(trans)
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' The connection is closed and Pclear runs whether the save succeeded or failed.
        mycn.Close()

        Me.Cursor = Cursors.Default
        Pclear()

    End Sub
#End Region
#Region "Fungction"
    ''' <summary>
    ''' F1 opens the number browser through FBrw. Enter with a number loads it with FTampil0 and
    ''' clears the form if it is not found. Enter with an empty number on a new record enables tool
    ''' 1 when the user may create.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp

        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If

        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then

                If FTampil0(TBoxNo.Text) = False Then
                    ErrProv.SetError(Me.TBoxNo, "No. Terima tidak ketemu")
                    Pclear()
                    TBoxNo.Focus()
                    Exit Sub
                End If


            Else
                If intCreate = 1 And boobaru Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            DTPTgl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A right click opens the same number browser as F1.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then ' If user clicks the right mouse button
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub


    ''' <summary>
    ''' Any key other than Enter compares the date with the loaded one to the day. On an existing
    ''' record, OldStrdst "006" keeps tool 1 disabled even for users with edit rights.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboSales.Focus()

            Case Else
                If Not DTPTgl.Value.ToString("yyyyMMdd") = OldDTPTgl.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub





    ''' <summary>
    ''' On Enter for a new record, the typed code must match column 0 of DtSales before FTampil1
    ''' loads data for the active row's cell 1. A failed lookup clears the form and returns focus
    ''' here.
    ''' </summary>
    Private Sub CboSales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        Dim iCNT As Integer
        Dim strname As String
        Dim row As DataRow
        Select Case e.KeyCode
            Case Keys.Enter
                If boobaru Then
                    strname = ""
                    For Each row In DtSales.Rows
                        If row.Item(0).ToString.Trim = CboSales.Text.Trim Then
                            strname = row.Item(1)
                            Exit For
                        End If
                    Next row
                    If strname.Trim <> "" Then
                        If FTampil1(CboSales.ActiveRow.Cells(1).Value) = False Then
                            Pclear()
                            CboSales.Focus()
                            Exit Sub
                        End If
                    Else
                        Pclear()
                        CboSales.Focus()
                        Exit Sub
                    End If
                End If
                TBoxRem.Focus()
            Case Else
                ' Other keys look for the combo row whose cell 0 equals the typed text. If its
                ' cell 1 differs from OldStrSales and the rights allow, this enables tool 1 and,
                ' for a new record, reloads with FTampil1.
                If CboSales.Rows.Count <= 0 Then
                Else
                    For iCNT = 0 To CboSales.Rows.Count - 1
                        If CboSales.Text.Trim = CboSales.Rows(iCNT).Cells(0).Value.ToString.Trim Then
                            If OldStrSales <> CboSales.Rows(iCNT).Cells(1).Value Then
                                ' With And before Or this reads (intCreate = 1 And boobaru) Or
                                ' (intEdit = 1 And not boobaru And OldStrdst <> "006").
                                If intCreate = 1 And boobaru Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                                    TBarM.Tools(1).SharedProps.Enabled = True
                                    If boobaru Then
                                        If FTampil1(CboSales.Rows(iCNT).Cells(1).Value) = False Then
                                            Pclear()
                                            CboSales.Focus()
                                            Exit Sub
                                        End If
                                    End If
                                End If


                            End If
                            ' Only the first matching row is used.
                            Exit For
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Selecting a row runs the same match, rights check and reload as typing in the combo. Focus
    ''' then always moves to the remarks box unless the reload failed.
    ''' </summary>
    Private Sub CboSales_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboSales.RowSelected


        Dim iCNT As Integer
        If CboSales.Rows.Count <= 0 Then
        Else
            For iCNT = 0 To CboSales.Rows.Count - 1
                If CboSales.Text.Trim = CboSales.Rows(iCNT).Cells(0).Value.ToString.Trim Then
                    If OldStrSales <> CboSales.Rows(iCNT).Cells(1).Value Then
                        If intCreate = 1 And boobaru Or intEdit = 1 And boobaru = False And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                            If boobaru Then
                                If FTampil1(CboSales.Rows(iCNT).Cells(1).Value) = False Then
                                    Pclear()
                                    CboSales.Focus()
                                    Exit Sub
                                End If
                            End If

                        Else
                            'ingat ini edit..user ga punya hak ganti salesman,-krn bisa jadi berdampak pada kontra bon

                        End If

                    End If
                    Exit For
                End If
            Next
        End If
        TBoxRem.Focus()

    End Sub


    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter jumps into the grid only when DTAR has rows. It activates row 0, cell 4
                ' (cash), and sends F2 so the cell opens for editing.
                If DTAR.Rows.Count > 0 Then
                    GrdAR.Focus()
                    GrdAR.Rows(0).Activate()
                    GrdAR.ActiveRow.Cells(4).Activate()
                    SendKeys.Send("{F2}")
                End If


            Case Else
                ' A remarks change enables tool 1 under the same rules as the date: create right
                ' for a new record, or edit right with OldStrdst not "006" for an existing one.
                If Not TBoxRem.Text = OldstrRem Then
                    If boobaru Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If

                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If

                    End If
                End If
        End Select
    End Sub


#End Region
End Class
