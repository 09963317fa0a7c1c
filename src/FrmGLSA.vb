' Maintains the per-branch balance records in table trhsafa: on load it fills the account dropdown
' with the accounts of the branch's projects and lists the branch's existing records in a grid
' with debit and credit totals. Picking a grid row copies it into the inputs and switches to edit
' mode; the New button or toolbar tool 0 returns to new-record mode. Form fields carry state
' between handlers: boobaru tells new from edit, and the Old* fields hold the values the inputs
' are compared with. The key and value handlers enable Save (tool 1) when an input differs from
' that snapshot and the matching NorneMexMod right is 1. PSaved then inserts, updates or deletes,
' and the toolbar reloads the grid afterwards.
Imports System.Data.SqlClient
Imports NorneMex.ObteNiaTra
Imports MySql.Data.MySqlClient
Public Class FrmGLSA
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the inputs describe a new record (set by Load and PClear), False after a grid row
    ''' is chosen; PSaved uses it to pick INSERT over UPDATE, and the change handlers use it to
    ''' choose between the intCreate and intEdit rights.
    ''' </summary>
    Private boobaru As Boolean
    ''' <summary>
    ''' Load, PTampil1 and row activation each replace this with a fresh connection from
    ''' NorneMex1.F_con; PSaved opens whichever connection is stored here at that moment.
    ''' </summary>
    Private mycn As New MySqlConnection
    Private mySQL As String
    Private strpes As String
    Private strformcode As String
    Private myCommand As MySqlCommand

    ''' <summary>
    ''' dst value of the selected record, read in GrdTblRek_AfterRowActivate; while it is "006" no
    ''' change handler enables Save in edit mode.
    ''' </summary>
    Private OldStrdst As String
    ''' <summary>
    ''' Snapshot of the inputs (type, account, period, debit, credit) that the KeyUp and
    ''' ValueChanged handlers compare against; Load, PClear and row activation reset it.
    ''' </summary>
    Private OldstrJSA As String
    Private OldStrrek As String
    ''' <summary>
    ''' Comma-separated project codes of the current branch, built in Load and passed to find_in_set
    ''' in the account query.
    ''' </summary>
    Private stracccab As String = ""
    Private OldDebet As Decimal
    Private OldKredit As Decimal
    Private OldDtPeriod As Date
    ''' <summary>
    ''' Two-column table (account number, account name) filled in Load and bound to CBoRKode.
    ''' </summary>
    Dim DtReke As New DataTable

    ''' <summary>
    ''' Each time the form becomes active, focus moves to the New button.
    ''' </summary>
    Private Sub FrmGLSA_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        BtnTNew.Select()
    End Sub
    ''' <summary>
    ''' Repeats the rights step from Load: Delete (tool 2) starts disabled, and Print (tool 3) is
    ''' enabled only when the preview or print flag equals 1.
    ''' </summary>
    Private Sub FrmGLSA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Call EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "gl1")
        TBarM.Tools(2).SharedProps.Enabled = False
        If (NorneMexMod.intPreview = 1) Or (NorneMexMod.intPrint = 1) Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sets up the account dropdown, loads its rows, resets the snapshot to new-record values and
    ''' fills the grid through PTampil1.
    ''' </summary>
    Private Sub FrmGLSA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "gl1")
        TBarM.Tools(2).SharedProps.Enabled = False
        If (NorneMexMod.intPreview = 1) Or (NorneMexMod.intPrint = 1) Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(BtnTNew, "Klik tombol ini untuk input data baru")
        boobaru = True

        ' The columns are created in code so that Columns(0) and Columns(1) exist once DtReke is
        ' the DataSource, which the mask and width settings below rely on.
        Dim DtColmn1 As DataColumn
        Dim DtColmn2 As DataColumn
        Dim F_gl As New ObteNiaTra
        DtColmn1 = New DataColumn
        DtColmn2 = New DataColumn
        DtColmn1.ColumnName = "No Rekening"
        DtColmn2.ColumnName = "Nama Rekening"
        DtReke.Columns.Add(DtColmn1)
        DtReke.Columns.Add(DtColmn2)
        CBoRKode.DataSource = DtReke

        ' With this 12-digit mask, an account stored as 123456781234 shows as 123-456-78-1234;
        ' PSaved and row activation remove the dashes again before querying.
        Me.CBoRKode.DisplayLayout.Bands(0).Columns(0).MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.CBoRKode.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.CBoRKode.DisplayLayout.Bands(0).Columns(0).MaskInput = "###-###-##-####"
        Me.CBoRKode.DisplayLayout.Bands(0).Columns(0).Width = 100
        Me.CBoRKode.DisplayLayout.Bands(0).Columns(1).Width = 150
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        Try
            mycn.Open()
            mySQL = "select distinct `code`  from `master_proyek` where `cab`=@cab"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@cab", NorneMexMod.strgbra)
            Dim myreader As MySqlDataReader
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                ' Every project code of the branch is kept, comma separated. If it has none,
                ' stracccab stays empty and the account query below runs with an empty project.
                stracccab &= IIf(stracccab = "", "", ",") & IIf(IsDBNull(myreader("code")), "", myreader("code"))
            Loop
            myreader.Close()
            ' find_in_set matches kd_proyek against the comma list; for example, stracccab "P1,P2"
            ' keeps accounts of project P1 or P2. Only the account and name columns are read.
            mySQL = "select distinct `account`,`name`,`account` from `master_rek_sub2` where find_in_set(`kd_proyek`,@proyek) order by `account`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@proyek", stracccab.Trim)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                Dim rowh = DtReke.NewRow()
                rowh.Item(0) = IIf(IsDBNull(myreader("account")), "", myreader("account"))
                rowh.Item(1) = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                DtReke.Rows.Add(rowh)
            Loop
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        ' Save and Delete stay disabled until an input change or a grid row selection enables
        ' them.
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Call ErrProv.Clear()
        OldstrJSA = "1"
        OldStrrek = ""
        OldDtPeriod = Now()
        OldDebet = 0
        OldKredit = 0
        ' BtnTNew is switched on only when the create right is 1; otherwise it keeps its designer
        ' state.
        If NorneMexMod.intCreate = 1 Then
            BtnTNew.Enabled = True
        End If
        boobaru = True
        Call PTampil1()
    End Sub
    ''' <summary>
    ''' Dispatches on tool index: 0 clears and reloads, 1 saves, 2 deletes, 3 opens the print form,
    ''' 4 closes. After save or delete the grid is reloaded here, because PSaved itself only clears
    ''' the inputs.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Call PClear()
                Call PTampil1()
            Case 1
                Call PSaved("")
                Call PTampil1()
            Case 2
                Call PSaved("D")
                Call PTampil1()
            Case 3
                ' The print form becomes a child of the same MDI parent and receives the current
                ' print right.
                Dim bukFprint As New FrmGLSAPrint
                Dim f1 As FrmMain = Me.MdiParent
                bukFprint.intfprint = NorneMexMod.intPrint
                bukFprint.MdiParent = f1
                bukFprint.Show()

            Case 4
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Returns the form to new-record mode. It re-enables the key fields (type radios, account,
    ''' date) that row activation locks and zeroes the snapshot, so later changes are measured
    ''' against blanks and zeros.
    ''' </summary>
    Public Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        RBtn1.Enabled = True
        RBtn2.Enabled = True
        TBoxDebet.Value = 0D
        TBoxKredit.Value = 0D
        CEDebet.Value = 0D
        CEKredit.Value = 0D
        CBoRKode.Text = ""

        RBtn1.Checked = True
        DtpTgl.Value = Now()
        CBoRKode.Text = ""

        OldstrJSA = "1"
        OldDtPeriod = Now()
        OldStrdst = ""
        OldDebet = 0
        OldKredit = 0
        OldStrrek = ""
        boobaru = True
        RBtn1.Enabled = True
        RBtn2.Enabled = True
        CBoRKode.Enabled = True
        DtpTgl.Enabled = True
        BtnTNew.Focus()
    End Sub
    ''' <summary>
    ''' Reloads DTSA with every trhsafa row of the current branch, numbered from 1, and sums debit
    ''' and credit into CEDebet and CEKredit. For example, rows of debit 100/credit 0 and debit
    ''' 0/credit 100 give totals of 100 and 100.
    ''' </summary>
    Private Sub PTampil1()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
        mySQL = "select a.`period`,a.`jenis_sa`,a.`norek`,b.name,a.`debet`,a.`kredit`,a.`dst` from `trhsafa` a left join `master_rek_sub2` b on (a.`norek`=b.`account`) where a.`branch`=@branch"
        Dim nor As Integer = 0
        ' Clearing first makes each reload replace the grid contents instead of appending to them.
        DTSA.Rows.Clear()
        Try
            Dim TotDB As Decimal
            Dim TotKR As Decimal
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim myreader As MySqlDataReader
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                nor = nor + 1
                Dim rowh = DTSA.NewRow
                ' Column positions matter: 0 row number, 1 period, 2 account, 3 debit, 4 credit, 5
                ' type label, 6 account name. GrdTblRek_AfterRowActivate reads cells 1 to 5 by
                ' these positions.
                rowh.Item(0) = nor
                rowh.Item(1) = IIf(IsDBNull(myreader.GetDateTime("period")), Now(), myreader.GetDateTime("period"))
                rowh.Item(2) = IIf(IsDBNull(myreader("norek")), "", myreader("norek"))
                rowh.Item(3) = IIf(IsDBNull(myreader("debet")), 0, myreader("debet"))
                rowh.Item(4) = IIf(IsDBNull(myreader("kredit")), 0, myreader("kredit"))
                rowh.Item(5) = IIf(IsDBNull(myreader("jenis_sa")), "", myreader("jenis_sa"))
                rowh.Item(6) = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                ' The totals add the values after a null amount has been replaced by 0.
                TotDB = TotDB + rowh.Item(3)
                TotKR = TotKR + rowh.Item(4)
                ' Type codes 1 and 2 become labels that row activation matches back to RBtn1 and
                ' RBtn2; any other code stays as its raw value.
                Select Case rowh.Item(5)
                    Case "1"
                        rowh.Item(5) = "Saldo Awal"
                    Case "2"
                        rowh.Item(5) = "Saldo Anggaran Bulanan"

                End Select
                DTSA.Rows.Add(rowh)
            Loop
            myreader.Close()
            ' The totals are written only after every row has been read, so an error leaves the
            ' previous totals on screen.
            CEDebet.Value = TotDB
            CEKredit.Value = TotKR

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
    End Sub

    Private Sub BtnTNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTNew.Click
        Call PClear()
    End Sub
    ''' <summary>
    ''' strstat "D" deletes the record keyed by the inputs; any other value inserts (new mode) or
    ''' updates (edit mode). The open-period check and the input validation both run before the
    ''' database is touched, and PClear always runs at the end.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Cursor = Cursors.WaitCursor
        Dim intcekRBtn As Boolean = False
        Dim NorneMexTra1 As New ObteNiaTra
        ' Any result other than "O" from F_PeriodGl for the chosen date stops the save or delete.
        If NorneMexTra1.F_PeriodGl(DtpTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DtpTgl.Value & " telah di tutup atau belum tersedia")
            Exit Sub
        End If
        ' Validation is skipped for delete. Both messages can appear together, and either one
        ' aborts.
        If strstat <> "D" Then
            If CBoRKode.Text = "" Then
                MessageBox.Show("Data Rekening tidak boleh kosong")
                intcekRBtn = True
            End If
            ' Rejected only when both amounts are zero; one non-zero side is enough.
            If TBoxDebet.Value = 0 And TBoxKredit.Value = 0 Then
                MessageBox.Show("Debet dan Kredit, harus salah satu mempunyai nilai")
                intcekRBtn = True
            End If
        End If
        If intcekRBtn Then
            Exit Sub
        End If
        mySQL = ""
        Dim stjsasa As String = ""
        ' Removing the dashes turns the masked text "123-456-78-1234" into "123456781234", the
        ' form that norek is compared with.
        Dim strRek As String = CBoRKode.Text.Replace("-", "")
        ' RBtn1 maps to type "1" and RBtn2 to type "2", the same codes PTampil1 turns into labels.
        If RBtn1.Checked Then
            stjsasa = "1"
        End If
        If RBtn2.Checked Then
            stjsasa = "2"
        End If
        Try
            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                ' A record is identified by branch, the year-month of its period, type and
                ' account. Row activation locks the date, type and account, so the key matches the
                ' selected row.
                mySQL = "DELETE FROM trhsafa WHERE `branch`=@branch" &
                " AND date_format(`period`,'%Y%m')=@period and `jenis_sa`=@jenis and `norek`=@norek"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@period", DtpTgl.Value.ToString("yyyyMM"))
                myCommand.Parameters.AddWithValue("@jenis", stjsasa)
                myCommand.Parameters.AddWithValue("@norek", strRek)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru Then
                    ' A new record stores its period as the first day of the picked month: a date
                    ' in month MM of year YYYY is sent as "YYYYMM01".
                    mySQL = "INSERT INTO trhsafa(`user_edit`,`grpe`,`branch`,`period`,`jenis_sa`,`norek`,`debet`,`kredit`)"
                    mySQL = mySQL & " VALUES(@usr,@grp,@branch,@tgl,@jenis,@norek,@debet,@kredit)"
                Else
                    ' Only the amounts that differ from the snapshot are set. For example, if the
                    ' debit changed from 100 to 150 and the credit did not, the SET list is
                    ' user_update, grpu and debet. If neither changed, no statement runs but the
                    ' saved message still appears.
                    If TBoxDebet.Value <> OldDebet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`debet`=@debet"
                        Else
                            mySQL = mySQL & ",`debet`=@debet"
                        End If
                    End If
                    If TBoxKredit.Value <> OldKredit Then
                        If mySQL.Trim = "" Then
                            mySQL = "`kredit`=@kredit"
                        Else
                            mySQL = mySQL & ",`kredit`=@kredit"
                        End If
                    End If
                    If mySQL.Trim <> "" Then
                        ' The audit columns are added to the front only when at least one amount
                        ' column was collected.
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsafa` SET " & mySQL & " WHERE `branch`=@branch" &
                            " AND date_format(`period`,'%Y%m')=@period and `jenis_sa`=@jenis and `norek`=@norek"
                    End If
                End If
                If mySQL <> "" Then
                    ' One parameter set serves both statements: INSERT uses @tgl, while UPDATE
                    ' matches on @period in yyyyMM form.
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@tgl", DtpTgl.Value.ToString("yyyyMM") & "01")
                    myCommand.Parameters.AddWithValue("@period", DtpTgl.Value.ToString("yyyyMM"))
                    myCommand.Parameters.AddWithValue("@jenis", stjsasa)
                    myCommand.Parameters.AddWithValue("@norek", strRek)
                    myCommand.Parameters.AddWithValue("@debet", TBoxDebet.Value)
                    myCommand.Parameters.AddWithValue("@kredit", TBoxKredit.Value)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            Dim strmsg As String = ""
            If strstat = "D" Then
                ' The message shows the account as it appears in the dropdown, with dashes, and
                ' the period as yyyyMM.
                MessageBox.Show("No. Rekening " & CBoRKode.Text & " untuk periode " & DtpTgl.Value.ToString("yyyyMM") & " telah dihapus ")
            Else
                MessageBox.Show("No. Rekening " & CBoRKode.Text & " untuk periode " & DtpTgl.Value.ToString("yyyyMM") & " telah disimpan ")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        ' Runs even after a database error, so the form always ends in new-record mode with the
        ' key fields unlocked.
        Call PClear()
    End Sub
    ''' <summary>
    ''' Choosing a type moves focus to the date, the next field in the entry order.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        DtpTgl.Focus()
    End Sub
    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        DtpTgl.Focus()
    End Sub
    ''' <summary>
    ''' Enter moves along the entry chain date, account, debit, credit. Any other key compares the
    ''' year-month with the snapshot and enables Save under the create right, or under the edit
    ''' right when dst is not "006". These handlers only ever enable Save; Load, PClear, PTampil1
    ''' and row activation disable it.
    ''' </summary>
    Private Sub DtpTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoRKode.Focus()
            Case Else
                If DtpTgl.Value.ToString("yyyyMM") <> OldDtPeriod.ToString("yyyyMM") Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to the debit box; other keys apply the same Save check to the account text.
    ''' </summary>
    Private Sub CBoRKode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoRKode.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxDebet.Focus()
            Case Else
                If CBoRKode.Text <> OldStrrek Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Runs the same check when the value changes without a key press, such as a dropdown pick or
    ''' code setting CBoRKode.Text; any exception is ignored.
    ''' </summary>
    Private Sub CBoRKode_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoRKode.ValueChanged
        Try
            If CBoRKode.Text <> OldStrrek Then
                If boobaru Then
                    If NorneMexMod.intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        Catch myerror As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter moves to the credit box; other keys compare the debit with OldDebet.
    ''' </summary>
    Private Sub TBoxDebet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxDebet.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKredit.Focus()
            Case Else
                If TBoxDebet.Value <> OldDebet Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter does nothing here because credit ends the entry chain; other keys compare the credit
    ''' with OldKredit.
    ''' </summary>
    Private Sub TBoxKredit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKredit.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxKredit.Value <> OldKredit Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Copies the active grid row into the inputs and snapshots its debit and credit. It then reads
    ''' the record's dst with the same key PSaved uses, switches to edit mode and locks the key
    ''' fields.
    ''' </summary>
    Private Sub GrdTblRek_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdTblRek.AfterRowActivate
        Try
            ' Cells are read by the positions PTampil1 fills; a failure anywhere in the outer Try
            ' ends the handler with no message, and inputs already set keep their new values.
            DtpTgl.Value = CDate(GrdTblRek.ActiveRow.Cells(1).Value)
            CBoRKode.Text = GrdTblRek.ActiveRow.Cells(2).Text
            TBoxDebet.Value = CDec(GrdTblRek.ActiveRow.Cells(3).Value)
            OldDebet = CDec(GrdTblRek.ActiveRow.Cells(3).Value)

            TBoxKredit.Value = CDec(GrdTblRek.ActiveRow.Cells(4).Value)
            OldKredit = CDec(GrdTblRek.ActiveRow.Cells(4).Value)
            ' The labels are compared in lower case; a row whose type stayed a raw code leaves the
            ' radio buttons as they were.
            If GrdTblRek.ActiveRow.Cells(5).Text.ToLower = "saldo awal" Then
                RBtn1.Checked = True
            End If
            If GrdTblRek.ActiveRow.Cells(5).Text.ToLower = "saldo anggaran bulanan" Then
                RBtn2.Checked = True
            End If
            ' Reset before the lookup, so a failed or empty lookup counts as not "006".
            OldStrdst = ""
            mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbGL)
            Try
                mycn.Open()
                myCommand = New MySqlCommand("select `dst` from `trhsafa` where `branch`=@branch" &
                    " AND date_format(`period`,'%Y%m')=@period and `jenis_sa`=@jenis and `norek`=@norek", mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@period", DtpTgl.Value.ToString("yyyyMM"))
                myCommand.Parameters.AddWithValue("@jenis", If(RBtn2.Checked, "2", "1"))
                myCommand.Parameters.AddWithValue("@norek", CBoRKode.Text.Replace("-", ""))
                Dim objdst As Object = myCommand.ExecuteScalar()
                OldStrdst = If(objdst Is Nothing OrElse IsDBNull(objdst), "", objdst.ToString)
            Catch myerror As Exception
                MessageBox.Show("Error code: " & myerror.Message)
            Finally
                mycn.Close()
            End Try
            ' Setting the account above already enabled Save, so a locked row turns it off again.
            If OldStrdst = "006" Then
                TBarM.Tools(1).SharedProps.Enabled = False
            End If
            ' From here on PSaved updates instead of inserting, and the change handlers check the
            ' edit right.
            boobaru = False
            ' Delete becomes available only with the delete right; PClear and PTampil1 disable it
            ' again.
            If NorneMexMod.intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
            ' Locking the key fields keeps an update or delete aimed at the selected record;
            ' PClear unlocks them.
            RBtn1.Enabled = False
            RBtn2.Enabled = False
            CBoRKode.Enabled = False
            DtpTgl.Enabled = False
        Catch myerror As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rows at odd indexes get a khaki-to-white background and even rows keep the default, giving
    ''' alternating bands.
    ''' </summary>
    Private Sub GrdTblRek_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdTblRek.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub
End Class
