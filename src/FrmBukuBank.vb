' Loads, edits and saves one day's bank book for a chosen account in the current branch, using
' MySQL. The day has a header in trhbbkfa, detail lines in trdbbkfa, and an opening balance read
' from msbbkfa. Picking an account or changing the date runs FTampil1, which fills the DTBukuBank
' table behind GrdBuku, records the stored header in the Old* fields and sets boobaru. The grid
' handlers add lines flagged new in column 8 and mark edited loaded lines in column 9. PSaved
' turns those flags into inserts and updates inside one transaction, while
' GrdBuku_BeforeRowsDeleted deletes loaded lines at once and rewrites the header totals.
Imports MySql.Data.MySqlClient

Public Class FrmBukuBank
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim EMCorpuser1 As New NorneMexUser

    ''' <summary>
    ''' True while no trhbbkfa header row exists for the shown date and account, so PSaved inserts a
    ''' header. FTampil1 sets it to False when it finds one.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' FTampil1 assigns a fresh connection here, and PSaved opens whatever connection FTampil1 last
    ''' assigned.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' The Old* fields hold the header as loaded by FTampil1. PSaved compares against them to put
    ''' only changed columns into the header UPDATE, and TBoxRem_KeyUp compares against them to
    ''' decide when Save becomes available.
    ''' </summary>
    Dim OldDTPTgl As Date
    Dim OldDecDebet As Decimal
    Dim OldDecCredit As Decimal
    Dim OldStrNorek As String
    Dim OldStrKet As String
    ''' <summary>
    ''' The dst value of the loaded header. When it equals "006", saving edits, deleting the day and
    ''' deleting rows are all kept disabled.
    ''' </summary>
    Dim OldStrdst As String
    ''' <summary>
    ''' Lookup behind CboRekening, with columns in the order norek, name, code. The Load handler
    ''' relies on this order when it writes rows by index.
    ''' </summary>
    Dim DtBank As New System.Data.DataTable

    Private Sub FrmBukuBank_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Puts the cursor back on the date picker every time the form is activated, because the
        ' date is the first thing to choose.
        DTPTgl.Select()
    End Sub

    Private Sub FrmBukuBank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "bukubank")
        ' Tool 2 is the one the click handler routes to PSaved("D"). It stays disabled until
        ' FTampil1 loads a day that may be deleted.
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' The print tool is enabled when either the preview flag or the print flag equals 1.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmBukuBank_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "bukubank")
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

        ' Only the account-number column gets a ColumnName; the other two keep their default names
        ' and are reached by index.
        Dim DtColKet As New DataColumn
        Dim DtColname As New DataColumn
        Dim INorek As New DataColumn
        DtColKet.Caption = "Kode"
        DtColname.Caption = "Nama"
        INorek.Caption = "No. Rek"
        INorek.ColumnName = "norek"
        DtBank.Columns.Add(INorek)
        DtBank.Columns.Add(DtColname)
        DtBank.Columns.Add(DtColKet)
        Dim cn As New MySqlConnection
        ' A separate local connection is used here so the lookup load does not touch mycn.
        cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            cn.Open()
            ' Only banks of the current branch are listed, sorted by name.
            mySQL = "select name, code,norek from master_bank where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim dr As MySqlDataReader = myCommand.ExecuteReader
            Do While dr.Read
                Dim nRow As DataRow = DtBank.NewRow
                ' Null database fields become empty strings, so the combo never shows DBNull.
                nRow(1) = IIf(IsDBNull(dr("name")) = True, "", dr("name"))
                nRow(2) = IIf(IsDBNull(dr("code")) = True, "", dr("code"))
                nRow(0) = IIf(IsDBNull(dr("norek")) = True, "", dr("norek"))
                DtBank.Rows.Add(nRow)
            Loop
            dr.Close()
        Catch ex As Exception
            ' If the query fails, a message is shown and the lookup keeps whatever rows were read
            ' before the failure.
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        cn.Close()
        CboRekening.DataSource = DtBank
        ' Widths follow the column order norek, name, code: 100, 210 and 40.
        CboRekening.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboRekening.DisplayLayout.Bands(0).Columns(1).Width = 210
        CboRekening.DisplayLayout.Bands(0).Columns(2).Width = 40


    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick

        ' Tool index mapping: 0 clears the form, 1 saves, 2 deletes the whole day, 3 opens the
        ' print form as an MDI child with the print flag, and 4 closes this form.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                ' The print form receives the module's print flag and becomes a child of the same
                ' MDI parent.
                Dim frmprn As New FrmBukuBankPrint
                Dim ParentForm As FrmMain = CType(Me.MdiParent, FrmMain)
                frmprn.intfprint = NorneMexMod.intPrint
                frmprn.MdiParent = ParentForm
                frmprn.Show()
            Case 4
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Resets the form for fresh entry. Save and delete are disabled and the Old* fields are reset,
    ''' so the next comparisons start from empty values. boobaru is not touched here; it is set
    ''' again by the next account or date selection.
    ''' </summary>
    Public Sub PClear()
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()

        DTBukuBank.Rows.Clear()
        CboRekening.Text = ""
        DTPTgl.Value = Now
        TBoxRem.Text = ""
        CEdtSA.Value = 0
        CEdtSak.Value = 0
        CEdtCredit.Value = 0
        CEdtDebet.Value = 0
        OldDTPTgl = Now
        OldStrdst = ""
        OldStrKet = ""
        OldStrNorek = ""
        OldDecDebet = 0
        OldDecCredit = 0
        ' Row selectors are turned back on because FTampil1 may have hidden them for a locked day.
        GrdBuku.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        DTPTgl.Focus()
    End Sub

    ''' <summary>
    ''' Returns True when a header exists for the date, branch and account in CboRekening. The
    ''' opening balance is the bbq of that exact date or, if that is zero, the ebq of the latest
    ''' earlier date. Details are loaded only when a header exists. The closing balance is opening +
    ''' debits − credits; for example opening 1,000 with debits 500 and credits 200 gives 1,300.
    ''' </summary>
    Public Function FTampil1()
        Dim i As Integer
        Dim dr As MySqlDataReader
        Dim adrs As DataRow
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        CEdtSA.Value = 0
        CEdtSak.Value = 0
        CEdtCredit.Value = 0
        CEdtDebet.Value = 0
        OldDTPTgl = Now
        OldStrdst = ""
        OldStrKet = ""
        OldStrNorek = ""
        OldDecDebet = 0
        OldDecCredit = 0
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        OldStrdst = ""
        Dim drrow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim blndatada As Boolean = False
        DTBukuBank.Rows.Clear()
        ' Assumes a new day until the header query returns a row.
        boobaru = True
        Try
            mycn.Open()
            'query saldo awal
            mySQL = "select distinct `trdate`,`bbq` from `msbbkfa` where `trdate` = @trdate and `branch`=@branch and `norek`=@norek" _
                & " order by `trdate`"
            myCommand = New MySqlCommand(mySQL, mycn)
            ' Dates are sent as eight-digit year-month-day strings, the same form every query and
            ' write in this form uses.
            myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@norek", CboRekening.Text.Trim)
            dr = myCommand.ExecuteReader
            CEdtSA.Value = 0
            ' Only the first returned row is used; Exit Do stops after it.
            Do While dr.Read
                CEdtSA.Value = IIf(IsDBNull(dr("Bbq")), 0, dr("Bbq"))
                Exit Do
            Loop
            dr.Close()
            ' A stored bbq of zero also triggers this fallback, the same as having no row at all.
            If CEdtSA.Value = 0 Then
                mySQL = "select distinct `trdate`,`ebq` from `msbbkfa` where `trdate` < @trdate and `branch`=@branch and `norek`=@norek" _
                    & " order by `trdate` desc LIMIT 1"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@norek", CboRekening.Text.Trim)
                dr = myCommand.ExecuteReader
                Do While dr.Read
                    CEdtSA.Value = IIf(IsDBNull(dr("ebq")), 0, dr("ebq"))
                    Exit Do
                Loop
                dr.Close()
            End If


            'check transaksi ada?

            mySQL = "select distinct `remarks`,`dst`,`norek`,`credit`,`debet` from `trhbbkfa` where `trdate`=@trdate and `branch`=@branch and `norek`=@norek"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@norek", CboRekening.Text.Trim)
            dr = myCommand.ExecuteReader
            ' If several distinct header rows match, the values from the last row read are the
            ' ones kept.
            Do While dr.Read
                blndatada = True
                boobaru = False
                OldStrdst = "006"
                OldDecDebet = IIf(IsDBNull(dr("debet")), 0, dr("debet"))
                OldDecCredit = IIf(IsDBNull(dr("credit")), 0, dr("credit"))
                OldStrKet = IIf(IsDBNull(dr("remarks")), "", dr("remarks"))
                OldStrNorek = IIf(IsDBNull(dr("norek")), "", dr("norek"))

                TBoxRem.Text = OldStrKet
                ' The final OldStrdst comes from the dst column, replacing the value set earlier
                ' in this loop.
                OldStrdst = IIf(IsDBNull(dr("dst")), "", dr("dst"))
            Loop
            dr.Close()
            ' decdeb and deccre total the detail amounts so the summary fields can be filled
            ' without calling phitung.
            If blndatada = True Then
                Dim decdeb As Decimal = 0
                Dim deccre As Decimal = 0
                mySQL = "select distinct `nourut`,`debet`,`credit`,`Remarks`,`note`,`tgl_pos`,`noref`,`line` from `trdbbkfa` where `trdate`=@trdate and `branch`=@branch and `norek`=@norek"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@norek", CboRekening.Text.Trim)
                dr = myCommand.ExecuteReader

                Do While dr.Read
                    adrs = DTBukuBank.NewRow

                    ' Grid column positions: 0 nourut, 1 remarks, 2 tgl_pos, 3 noref, 4 debet, 5
                    ' credit, 7 note, 10 line. Columns 8 and 9 are not set for loaded rows, while
                    ' rows the handlers add set column 8 to "1". PSaved inserts only rows whose
                    ' column 8 is 1 and updates rows whose column 9 is 1.
                    adrs(0) = IIf(IsDBNull(dr("nourut")), 0, dr("nourut"))
                    adrs(1) = IIf(IsDBNull(dr("remarks")), "", dr("remarks"))
                    adrs(2) = IIf(IsDBNull(dr("tgl_pos")), "", dr("tgl_pos"))
                    adrs(3) = IIf(IsDBNull(dr("noref")), "", dr("noref"))
                    adrs(4) = IIf(IsDBNull(dr.GetDecimal("debet")), "", dr.GetDecimal("debet"))
                    adrs(5) = IIf(IsDBNull(dr.GetDecimal("credit")), "", dr.GetDecimal("credit"))
                    adrs(7) = IIf(IsDBNull(dr("note")), "", dr("note"))
                    ' The line value is the key later used to update or delete this detail row.
                    adrs(10) = IIf(IsDBNull(dr.GetInt16("line")), 0, dr.GetInt16("line"))
                    DTBukuBank.Rows.Add(adrs)
                    decdeb = decdeb + adrs(4)
                    deccre = deccre + adrs(5)

                Loop
                CEdtDebet.Value = decdeb
                CEdtCredit.Value = deccre
                ' Example: opening 0, debits 300, credits 50 gives a closing balance of 250.
                CEdtSak.Value = CEdtSA.Value + (decdeb - deccre)
            End If
        Catch ex As Exception

            MessageBox.Show("Error code: " + ex.Message)

        End Try
        mycn.Close()

        If blndatada = True Then

            ' Deleting the day and row selection are offered only for a loaded day whose dst is
            ' not "006" and only when the delete flag is 1. Otherwise row selectors are hidden.
            If OldStrdst <> "006" And NorneMexMod.intDelete = 1 Then
                TBarM.Tools.Item(2).SharedProps.Enabled = True
                GrdBuku.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            Else
                GrdBuku.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End If
        End If
        ' Shades the 1st, 3rd, 5th… rows khaki to make alternate lines easier to read.
        For Each drrow In GrdBuku.Rows
            i = i + 1
            If i Mod 2 = 1 Then
                drrow.CellAppearance.BackColor = Color.Khaki
                drrow.CellAppearance.BackColor2 = Color.White
                drrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Me.Cursor = Cursors.Default
        ' Callers use this result to set boobaru.
        Return blndatada
    End Function
    ''' <summary>
    ''' strstat "D" deletes the whole day; any other value saves it. The checks run in a fixed
    ''' order: the period must be open, the closing lock must not block, the user must hold at least
    ''' one of the create, edit or delete rights, and for a save there must be at least one real
    ''' line. Each failure shows a message, restores the cursor and leaves without writing anything.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim booBatal As Boolean = False
        Dim strmsg As String
        ' Commits any cell still being edited into the table, so the checks and writes below read
        ' the latest values.
        GrdBuku.UpdateData()


        ' Proceeds only when F_Period returns "O" for the chosen date.
        If NorneMexTra1.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        'check edit or closing

        If NorneMexMod.BooPOSEdit = False Or NorneMexMod.intspecial = 0 Then

            Dim int1 As Integer = NorneMexTra1.F_edit(DTPTgl.Value)
            If NorneMexMod.BooPOSEdit = False And int1 = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            NorneMexMod.BooPOSEdit = False
        End If

        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If strstat <> "D" Then
            If DTBukuBank.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data yang dinput")
                booBatal = True
            Else
                ' booadadata starts True and becomes False at the first row that has text in
                ' column 1 and a positive debit or credit. For example, a single row with a remark
                ' but zero debit and zero credit is still rejected.
                Dim booadadata As Boolean = True
                For i As Integer = 0 To GrdBuku.Rows.Count - 1
                    If GrdBuku.Rows(i).Cells(1).Value <> "" And (GrdBuku.Rows(i).Cells(4).Value > 0 Or GrdBuku.Rows(i).Cells(5).Value > 0) Then
                        booadadata = False
                        Exit For
                    End If
                Next
                If booadadata Then
                    MessageBox.Show("Tidak ada data yang diinput")
                    booBatal = True
                End If

            End If
        End If
        If booBatal Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        mySQL = ""
        Dim trx As MySqlTransaction = Nothing
        Try
            mycn.Open()
            mySQL = ""
            'update header

            'delete
            If strstat = "D" Then
                mySQL = "DELETE FROM trhbbkfa WHERE `branch`=@branch AND `trdate`=@trdate and `norek`=@norek"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@norek", CboRekening.Text)
                myCommand.ExecuteNonQuery()
                mySQL = "DELETE FROM trdbbkfa WHERE `branch`=@branch AND `trdate`=@trdate and `norek`=@norek"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@norek", CboRekening.Text)
                myCommand.ExecuteNonQuery()
            Else              'insert / update
                mySQL = ""
                ' On the save path, the header and detail writes share one transaction, so a
                ' failure rolls back both.
                trx = mycn.BeginTransaction()
                If boobaru Then
                    mySQL = "INSERT INTO trhbbkfa(`user_edit`,`grpe`,`branch`,`trdate`,`debet`,`credit`,`remarks`,`norek`)"
                    mySQL = mySQL + " VALUES(@user,@grp,@branch,@trdate,@debet,@credit,@remarks,@norek)"
                Else

                    ' Builds a SET list that holds only the changed columns. For example, a
                    ' changed remark and a changed debit produce
                    ' "`remarks`=@remarks,`debet`=@debet".
                    If CboRekening.Text <> OldStrNorek Then
                        If mySQL.Trim = "" Then
                            mySQL = "`norek`=@norek"
                        Else
                            mySQL = mySQL + ",`norek`=@norek"
                        End If

                    End If
                    If TBoxRem.Text <> OldStrKet Then

                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL + ",`remarks`=@remarks"
                        End If

                    End If
                    If CEdtCredit.Value <> OldDecCredit Then
                        If mySQL.Trim = "" Then
                            mySQL = "`credit`=@credit"
                        Else
                            mySQL = mySQL + ",`credit`=@credit"
                        End If
                    End If
                    If CEdtDebet.Value <> OldDecDebet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`debet`=@debet"
                        Else
                            mySQL = mySQL + ",`debet`=@debet"
                        End If
                    End If

                    ' When nothing in the header changed, mySQL stays empty and no header
                    ' statement runs. Otherwise the editing user and group are put in front of the
                    ' SET list.
                    If mySQL.Trim <> "" Then

                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhbbkfa` SET " & mySQL & " WHERE `branch`=@branch AND `trdate`=@trdate and `norek`=@norek"
                    End If

                End If
                If mySQL <> "" Then
                    ' All eight parameters are added for both the INSERT and the UPDATE; any the
                    ' statement does not name are simply not referenced.
                    myCommand = New MySqlCommand(mySQL, mycn, trx)
                    myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                    myCommand.Parameters.AddWithValue("@debet", CEdtDebet.Value)
                    myCommand.Parameters.AddWithValue("@credit", CEdtCredit.Value)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    myCommand.Parameters.AddWithValue("@norek", CboRekening.Text)
                    myCommand.ExecuteNonQuery()

                End If
                ' The RichTextBox serves only as a text buffer. It collects one statement per
                ' qualifying row so that a single command runs them all.
                Dim rchstr1 As New RichTextBox
                rchstr1.Text = ""
                ' The parameters shared by every detail statement are added once here. Per-row
                ' values get numbered names below.
                Dim cmdDetail As New MySqlCommand("", mycn, trx)
                cmdDetail.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                cmdDetail.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                cmdDetail.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                cmdDetail.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                cmdDetail.Parameters.AddWithValue("@norek", CboRekening.Text)
                Dim intparam As Integer = 0
                Dim drrow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim cReal1, cEbq1 As Decimal
                Dim intupd, intnew As Short
                Dim introw As Short
                For Each drrow In GrdBuku.Rows
                    cReal1 = drrow.Cells(4).Value
                    cEbq1 = drrow.Cells(5).Value
                    introw = drrow.Cells(8).Value
                    intupd = drrow.Cells(9).Value
                    intnew = drrow.Cells(10).Value
                    ' Uses the same rule as the save check and phitung: the row needs text in
                    ' column 1 and a positive debit or credit, or it is ignored.
                    If drrow.Cells(1).Text.Trim <> "" And (cReal1 > 0 Or cEbq1 > 0) Then
                        mySQL = ""
                        ' A row flagged new in column 8 is inserted, even if it is also marked as
                        ' edited. Otherwise a row marked edited in column 9 is updated. Rows with
                        ' neither flag are not written.
                        If introw = 1 Then
                            ' intparam counts only the rows that are written. For example, the
                            ' second written row uses @debet2, @credit2 and so on, which keeps
                            ' parameter names unique within the combined command.
                            intparam = intparam + 1
                            mySQL = "INSERT INTO `trdbbkfa`(`user_edit`,`grpe`,`branch`,`trdate`,`norek`,`debet`,`credit`,`Remarks`,`note`,`tgl_pos`,`noref`,`nourut`)"
                            mySQL = mySQL + " VALUES(@user,@grp,@branch,@trdate,@norek,@debet" & intparam & ",@credit" & intparam _
                                & ",@remarks" & intparam & ",@note" & intparam & ",@tglpos" & intparam & ",@noref" & intparam & ",@nourut" & intparam & "); "
                            cmdDetail.Parameters.AddWithValue("@debet" & intparam, cReal1)
                            cmdDetail.Parameters.AddWithValue("@credit" & intparam, cEbq1)
                            cmdDetail.Parameters.AddWithValue("@remarks" & intparam, drrow.Cells(1).Text)
                            cmdDetail.Parameters.AddWithValue("@note" & intparam, drrow.Cells(7).Text)
                            cmdDetail.Parameters.AddWithValue("@tglpos" & intparam, drrow.Cells(2).Text)
                            cmdDetail.Parameters.AddWithValue("@noref" & intparam, drrow.Cells(3).Text)
                            ' Appending "" turns the cell value into a string, so a null becomes
                            ' an empty string.
                            cmdDetail.Parameters.AddWithValue("@nourut" & intparam, drrow.Cells(0).Value & "")
                            rchstr1.Text = rchstr1.Text & vbCrLf & mySQL

                        ElseIf intupd = 1 Then

                            intparam = intparam + 1
                            mySQL = "`user_update`=@user,`grpu`=@grp,`Remarks`=@remarks" & intparam & ",`debet`=@debet" & intparam & ",`credit`=@credit" & intparam _
                                & ",`note`=@note" & intparam & ",`tgl_pos`=@tglpos" & intparam & ",`noref`=@noref" & intparam & ",`nourut`=@nourut" & intparam
                            mySQL = "UPDATE `trdbbkfa` SET " & mySQL & " WHERE `branch`=@branch AND `trdate`=@trdate AND `line`=@line" & intparam & " and `norek`=@norek; "
                            cmdDetail.Parameters.AddWithValue("@debet" & intparam, cReal1)
                            cmdDetail.Parameters.AddWithValue("@credit" & intparam, cEbq1)
                            cmdDetail.Parameters.AddWithValue("@remarks" & intparam, drrow.Cells(1).Text)
                            cmdDetail.Parameters.AddWithValue("@note" & intparam, drrow.Cells(7).Text)
                            cmdDetail.Parameters.AddWithValue("@tglpos" & intparam, drrow.Cells(2).Text)
                            cmdDetail.Parameters.AddWithValue("@noref" & intparam, drrow.Cells(3).Text)
                            cmdDetail.Parameters.AddWithValue("@nourut" & intparam, drrow.Cells(0).Value & "")
                            ' The WHERE clause matches on the value in column 10, the line value
                            ' FTampil1 loaded.
                            cmdDetail.Parameters.AddWithValue("@line" & intparam, intnew)
                            rchstr1.Text = rchstr1.Text & vbCrLf & mySQL

                        End If

                    End If

                Next

                If rchstr1.Text.Trim <> "" Then
                    cmdDetail.CommandText = rchstr1.Text
                    myCommand = cmdDetail
                    ' CommandTimeout is counted in seconds, so a batch with many rows can run for
                    ' a long time before it times out.
                    myCommand.CommandTimeout = 10000
                    myCommand.ExecuteNonQuery()
                End If
                ' The commit happens only on the save path. The delete path runs its two
                ' statements without trx.
                trx.Commit()
            End If
            strmsg = ""
            If strstat = "D" Then
                MessageBox.Show("Buku Bank tanggal " & DTPTgl.Value.ToString("dd-MM-yyyy") & " telah dihapus ")
            Else
                MessageBox.Show("Buku Bank tanggal " & DTPTgl.Value.ToString("dd-MM-yyyy") & " telah disimpan ")
            End If
        Catch ex As Exception

            MessageBox.Show("Error code: " + ex.Message)

            Try
                ' Errors raised by the rollback itself are swallowed, so the user sees only the
                ' first error message.
                If trx IsNot Nothing Then trx.Rollback()
            Catch
            End Try
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default

        ' The form is cleared after both success and failure, so the stored state is seen again
        ' only by selecting the date or account once more.
        PClear()

    End Sub

    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' boobaru is set to True first and becomes False only when FTampil1 finds a
                ' header; with no account chosen, the form stays in new-entry mode.
                boobaru = True
                If CboRekening.Text.Trim <> "" Then
                    If FTampil1() = True Then
                        boobaru = False
                    End If
                End If
                CboRekening.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Every change of date reloads the day when an account is already chosen. Any exception is
    ''' ignored here; FTampil1 still sets boobaru itself.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        Try
            If CboRekening.Text.Trim <> "" Then
                FTampil1()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Choosing an account reloads the day and then moves to the remark box, which is the next
    ''' field to fill.
    ''' </summary>
    Private Sub CboRekening_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboRekening.RowSelected
        boobaru = True
        If CboRekening.Text.Trim <> "" Then
            If FTampil1() = True Then
                boobaru = False
            End If
        End If
        TBoxRem.Focus()


    End Sub

    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        Select Case e.KeyCode
            ' Tab with an empty grid adds a first row: nourut "1", flagged new in column 8. It
            ' then activates the remark cell and sends F2 to open it for editing.
            Case Keys.Tab
                If GrdBuku.Rows.Count = 0 Then
                    Dim adrs As DataRow
                    adrs = DTBukuBank.NewRow
                    adrs(0) = "1"
                    adrs(8) = "1"
                    DTBukuBank.Rows.Add(adrs)
                    GrdBuku.Refresh()
                    GrdBuku.Rows(0).Activate()
                    GrdBuku.ActiveRow.Cells(1).Activate()
                    If GrdBuku.Rows.Count Mod 2 = 1 Then
                        GrdBuku.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        GrdBuku.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GrdBuku.ActiveRow.CellAppearance.BackGradientStyle = (Infragistics.Win.GradientStyle.Default)
                    End If
                    SendKeys.Send("{F2}")
                End If
            Case Else
                ' Save is enabled once the remark differs from the loaded one. A new day needs the
                ' create flag; an existing day needs the edit flag and a dst other than "006".
                If TBoxRem.Text <> OldStrKet Then
                    If boobaru = True Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Turns off the grid's own prompt and asks its own question instead. It repeats the rights,
    ''' dst and closing checks used by PSaved. Only rows whose column 8 is 0, meaning rows already
    ''' loaded from the database, are deleted from trdbbkfa; unsaved new rows just leave the grid.
    ''' The header totals are then rewritten.
    ''' </summary>
    Private Sub GrdBuku_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdBuku.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        If NorneMexMod.intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If


        'cek edit

        If NorneMexMod.BooPOSEdit = False Or NorneMexMod.intspecial = 0 Then
            Dim oper As New ObteNiaTra
            Dim int1 As Integer = oper.F_edit(DTPTgl.Value)
            If NorneMexMod.BooPOSEdit = False And int1 = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True
                Exit Sub
            End If
            NorneMexMod.BooPOSEdit = False
        End If


        Dim rowerate As System.Windows.Forms.DialogResult
        rowerate = MessageBox.Show("Hapus baris " & GrdBuku.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", _
         MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rowerate = Windows.Forms.DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If

        Dim delrow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim booloaded As Boolean = False
        For Each delrow In e.Rows
            ' booloaded records whether any selected row came from the database, because only then
            ' is a connection needed.
            If delrow.Cells(8).Value = 0 Then booloaded = True
        Next
        If booloaded Then
            Dim introw As Integer
            Dim cn As New MySqlConnection
            cn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
            Try
                cn.Open()
                For Each delrow In e.Rows
                    If delrow.Cells(8).Value = 0 Then
                        ' The stored line value in column 10 identifies the detail row to delete.
                        introw = delrow.Cells(10).Value
                        mySQL = "DELETE FROM trdbbkfa WHERE `branch`=@branch AND `trdate`=@trdate AND `line`=@line and `norek`=@norek"
                        myCommand = New MySqlCommand(mySQL, cn)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                        myCommand.Parameters.AddWithValue("@line", introw)
                        myCommand.Parameters.AddWithValue("@norek", CboRekening.Text)
                        myCommand.ExecuteNonQuery()
                    End If
                Next
                ' This runs before the grid removes the rows, so phitung still counts them. The
                ' loop below subtracts them again. For example, debits of 700 that include a 200
                ' row being deleted become 500.
                phitung()
                For Each delrow In e.Rows
                    If delrow.Cells(1).Text <> "" And (delrow.Cells(4).Value > 0 Or delrow.Cells(5).Value > 0) Then
                        CEdtDebet.Value = CEdtDebet.Value - delrow.Cells(4).Value
                        CEdtCredit.Value = CEdtCredit.Value - delrow.Cells(5).Value
                    End If
                Next
                CEdtSak.Value = CEdtSA.Value + (CEdtDebet.Value - CEdtCredit.Value)
                ' Writes the recalculated totals straight to the header, outside any transaction.
                mySQL = "`user_update`=@user,`grpu`=@grp,`debet`=@debet,`credit`=@credit"
                mySQL = "UPDATE `trhbbkfa` SET " & mySQL & " WHERE `branch`=@branch AND `trdate`=@trdate and `norek`=@norek"
                myCommand = New MySqlCommand(mySQL, cn)
                myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                myCommand.Parameters.AddWithValue("@debet", CEdtDebet.Value)
                myCommand.Parameters.AddWithValue("@credit", CEdtCredit.Value)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@norek", CboRekening.Text)
                myCommand.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Error Code " + ex.Message)
            End Try
            cn.Close()
        End If
    End Sub

    Private Sub GrdBuku_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdBuku.CellChange
        If e.Cell.DataChanged = True Then

            ' A new row (column 8 = 1) only enables Save. A loaded row is marked edited in column
            ' 9 so PSaved updates it. Both cases need a dst other than "006" and the matching
            ' create or edit flag.
            If GrdBuku.ActiveRow.Cells(8).Value = 1 Then
                If NorneMexMod.intCreate = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    GrdBuku.ActiveRow.Cells(9).Value = 1
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub GrdBuku_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdBuku.KeyUp
        ' Delete, Backspace, or having no active cell only matters when the grid is empty; then a
        ' first new row is added, the same way as in TBoxRem_KeyUp.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdBuku.ActiveCell) Then
            If IsNothing(GrdBuku.ActiveCell) And GrdBuku.Rows.Count = 0 Then
                Dim adrs As DataRow
                adrs = DTBukuBank.NewRow
                adrs(0) = "1"
                adrs(8) = "1"
                DTBukuBank.Rows.Add(adrs)
                GrdBuku.Refresh()
                GrdBuku.Rows(DTBukuBank.Rows.Count() - 1).Activate()
                GrdBuku.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
                Exit Sub
            End If

        Else

            Select Case e.KeyCode
                ' Up and Down keep the same column. SendKeys F2 opens the cell for editing after
                ' the move.
                Case Keys.Up
                    Dim colindex1 As Integer = GrdBuku.ActiveCell.Column.Index

                    If GrdBuku.ActiveRow.Index > 0 Then
                        GrdBuku.Rows(GrdBuku.ActiveRow.Index - 1).Activate()
                        GrdBuku.ActiveRow.Cells(colindex1).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Down

                    Dim colindex1 As Integer = GrdBuku.ActiveCell.Column.Index

                    ' Pressing Down on the last row appends a new row. Its nourut is the previous
                    ' row's value plus one, so a last row numbered 3 gives 4.
                    If GrdBuku.ActiveRow.Index = GrdBuku.Rows.Count - 1 Then
                        Dim adrs As DataRow
                        adrs = DTBukuBank.NewRow
                        adrs(0) = GrdBuku.ActiveRow.Cells(0).Value + 1
                        adrs(8) = "1"
                        DTBukuBank.Rows.Add(adrs)
                        GrdBuku.Refresh()
                        GrdBuku.Rows(DTBukuBank.Rows.Count() - 1).Activate()
                        GrdBuku.ActiveRow.Cells(colindex1).Activate()
                        If GrdBuku.Rows.Count Mod 2 = 1 Then
                            GrdBuku.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GrdBuku.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdBuku.ActiveRow.CellAppearance.BackGradientStyle = (Infragistics.Win.GradientStyle.Default)
                        End If
                        SendKeys.Send("{F2}")
                        Exit Sub
                    End If

                    If GrdBuku.ActiveRow.Index < GrdBuku.Rows.Count - 1 Then
                        GrdBuku.Rows(GrdBuku.ActiveRow.Index + 1).Activate()

                        GrdBuku.ActiveRow.Cells(colindex1).Activate()
                        SendKeys.Send("{F2}")
                    End If
                Case Keys.Enter, Keys.Right
                    ' Enter or Right moves to the next cell by matching the lower-cased column
                    ' name against the grid's keys.
                    Select Case GrdBuku.ActiveCell.Column.ToString.ToLower
                        Case "no"
                            GrdBuku.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "keterangan"
                            GrdBuku.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "tglpos"
                            GrdBuku.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref"
                            GrdBuku.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "debet"
                            GrdBuku.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                            ' After leaving the debit or credit cell of a new or edited row, the
                            ' totals and closing balance are recomputed.
                            If GrdBuku.ActiveRow.Cells(8).Value = 1 Or GrdBuku.ActiveRow.Cells(9).Value = 1 Then
                                phitung()
                            End If
                        Case "credit"
                            ' From credit the cursor jumps to cell 7 (note), skipping cell 6.
                            GrdBuku.ActiveRow.Cells(7).Activate()
                            SendKeys.Send("{F2}")
                            If GrdBuku.ActiveRow.Cells(8).Value = 1 Or GrdBuku.ActiveRow.Cells(9).Value = 1 Then
                                phitung()
                            End If
                        ' From the note cell the cursor goes to the remark of the next row, or
                        ' appends a new numbered row when the current row is the last one.
                        Case "note"
                            Dim colindex1 As Integer = GrdBuku.ActiveCell.Column.Index
                            If GrdBuku.ActiveRow.Index < GrdBuku.Rows.Count - 1 Then
                                GrdBuku.Rows(GrdBuku.ActiveRow.Index + 1).Activate()

                                GrdBuku.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                            ElseIf GrdBuku.ActiveRow.Index = GrdBuku.Rows.Count - 1 Then
                                Dim adrs As DataRow
                                adrs = DTBukuBank.NewRow
                                adrs(0) = GrdBuku.ActiveRow.Cells(0).Value + 1
                                adrs(8) = "1"
                                DTBukuBank.Rows.Add(adrs)
                                GrdBuku.Refresh()
                                GrdBuku.Rows(DTBukuBank.Rows.Count() - 1).Activate()
                                If GrdBuku.Rows.Count Mod 2 = 1 Then
                                    GrdBuku.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GrdBuku.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GrdBuku.ActiveRow.CellAppearance.BackGradientStyle = (Infragistics.Win.GradientStyle.Default)
                                End If
                                GrdBuku.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")
                                Exit Sub
                            End If
                    End Select

                ' Left moves back one cell. From the first column it moves to the remark of the
                ' row above, if there is one.
                Case Keys.Left

                    Select Case GrdBuku.ActiveCell.Column.ToString.ToLower
                        Case "no"

                            If GrdBuku.ActiveRow.Index > 0 Then
                                GrdBuku.Rows(GrdBuku.ActiveRow.Index - 1).Activate()
                                GrdBuku.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Case "keterangan"
                            GrdBuku.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")
                        Case "tglpos"
                            GrdBuku.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "noref"
                            GrdBuku.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        Case "debet"
                            GrdBuku.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        Case "credit"
                            GrdBuku.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "note"
                            GrdBuku.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                    End Select
            End Select
        End If
    End Sub

    Private Sub GrdBuku_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdBuku.MouseClick
        ' Clicking an empty grid adds the first new row, so entry can start with the mouse as
        ' well.
        If GrdBuku.Rows.Count = 0 Then
            Dim adrs As DataRow
            adrs = DTBukuBank.NewRow
            adrs(0) = "1"
            adrs(8) = "1"
            DTBukuBank.Rows.Add(adrs)
            GrdBuku.Refresh()
            GrdBuku.Rows(0).Activate()
            GrdBuku.ActiveRow.Cells(1).Activate()
            If GrdBuku.Rows.Count Mod 2 = 1 Then

                GrdBuku.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdBuku.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdBuku.ActiveRow.CellAppearance.BackGradientStyle = (Infragistics.Win.GradientStyle.Default)
            End If
            SendKeys.Send("{F2}")

        End If

    End Sub


    ''' <summary>
    ''' Recomputes the debit and credit totals from the grid and sets the closing balance to opening
    ''' + debit − credit. Rows without text in column 1 or with both amounts at zero are skipped.
    ''' For example, opening 1,000 with rows of 400 debit and 150 credit gives 1,250.
    ''' </summary>
    Sub phitung()
        GrdBuku.UpdateData()
        Dim drrow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim dcredit1, ddebet1 As Decimal
        For Each drrow In GrdBuku.Rows
            If drrow.Cells(1).Text <> "" And (drrow.Cells(4).Value > 0 Or drrow.Cells(5).Value > 0) Then
                ddebet1 = ddebet1 + drrow.Cells(4).Value
                dcredit1 = dcredit1 + drrow.Cells(5).Value
            End If
        Next
        CEdtDebet.Value = ddebet1
        CEdtCredit.Value = dcredit1
        CEdtSak.Value = CEdtSA.Value + (ddebet1 - dcredit1)
    End Sub

End Class
