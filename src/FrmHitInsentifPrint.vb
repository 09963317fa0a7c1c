' Lets the user pick a branch, a month and either a weekly detail or a monthly summary mode, then
' reads incentive data for that branch from MySQL, reshapes it into tables of the shared DsMaster2
' dataset and shows it in a report viewer. The load handler fills DtBra with the branches of the
' user's group and preselects the current branch. The preview button maps the chosen branch name
' back to its code through DtBra and passes it to PDetail or PSumm. Each report routine clears its
' target table, fills it row by row from a reader, binds a new report to the whole dataset and
' replaces the viewer's previous report. Each one opens and closes its own connection, built from
' module-level settings.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb.OleDbConnection
Public Class FrmHitInsentifPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Branch list shared by the load handler and the preview button. Column 0 holds the branch
    ''' name shown in the combo, and column 1 holds the branch code sent to queries.
    ''' </summary>
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Dataset reused across previews. Each report routine empties only its own table before
    ''' refilling it, so the other table keeps its rows from an earlier run.
    ''' </summary>
    Dim DsMaster2 As New DSMaster

    Private Sub FrmHitInsentifPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim pDCod As New DataColumn
        Dim pDName As New DataColumn

        pDCod.Caption = "Kode"
        pDName.Caption = "Nama"

        ' The name column is added before the code column, so index 0 is the display name. The
        ' columns get default names, so later code reaches them only by index.
        DtBra.Columns.Add(pDName)
        DtBra.Columns.Add(pDCod)

        Dim conDua As New MySqlConnection
        Dim cntBra As Integer = 0
        conDua = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Try
            conDua.Open()
            ' group by a.branch gives one row per branch even when the group lists a branch more
            ' than once, and the rows come sorted by branch code.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, conDua)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            Dim DReadBra As MySqlDataReader = myCommand.ExecuteReader
            While DReadBra.Read
                Dim DRowBra As DataRow = DtBra.NewRow
                DRowBra(0) = IIf(IsDBNull(DReadBra!name), "", DReadBra!name)
                DRowBra(1) = IIf(IsDBNull(DReadBra!branch), "", DReadBra!branch)

                DtBra.Rows.Add(DRowBra)

                ' cntBra counts only the rows actually read. If the query fails midway, it
                ' reflects the rows loaded before the error.
                cntBra = cntBra + 1
            End While
            DReadBra.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try

        ' This also runs after a failed query, because the catch only shows the message. The combo
        ' is then bound to whatever rows were read.
        conDua.Close()

        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        Dim ii As Integer = 0
        ' Preselects the user's current branch. It matches strgbra against the code in column 1
        ' and puts the matching name into the combo text. If no code matches, the text stays as it
        ' was.
        For ii = 0 To (DtBra.Rows.Count - 1)
            If strgbra.Trim = DtBra.Rows(ii).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(ii).Item(0)
                Exit For
            End If
        Next

        ' With one branch or none, the combo is hidden, and the preview button then uses strgbra
        ' instead of reading the combo.
        If cntBra > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If


    End Sub


    Private Sub CboBra_KeyUp(sender As Object, e As KeyEventArgs) Handles CboBra.KeyUp
        ' Releasing any key in the branch combo moves focus on to the date picker.
        DTPTgl1.Focus()
    End Sub

    Private Sub TBoxMinggu1_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxMinggu1.KeyUp
        ' Typing a start week copies it into the end week, so a single week is selected unless the
        ' end week is edited afterwards.
        TBoxMinggu2.Text = TBoxMinggu1.Text
    End Sub

    Private Sub DTPTgl2_KeyUp(sender As Object, e As KeyEventArgs)
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click

        ' The wait cursor is reset at the end of PDetail or PSumm, or here on the validation exit.
        Me.Cursor = Cursors.WaitCursor

        Dim strbrax As String = NorneMexMod.strgbra

        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            If CboBra.Visible = True Then
                ' Converts the displayed branch name back to its code by scanning DtBra. If no
                ' name matches, strbrax keeps the value of strgbra.
                For Each riw As DataRow In DtBra.Rows
                    If CboBra.Text.Trim = riw(0).ToString.Trim Then
                        strbrax = riw(1)
                        Exit For
                    End If
                Next
            End If
        End If

        ' The two radio buttons are tested separately, and each selected mode runs its own report
        ' routine.
        If RBtn1.Checked = True Then
            PDetail(strbrax)
        End If

        If RBtn2.Checked = True Then
            PSumm(strbrax)
        End If

    End Sub

    Sub PDetail(ByVal strbrax As String)

        ' Empty week boxes default to week 1 as the start and week 4 as the end.
        If TBoxMinggu1.Text = "" Then
            TBoxMinggu1.Text = 1
        End If

        If TBoxMinggu2.Text = "" Then
            TBoxMinggu2.Text = 4
        End If

        Dim reporInsentifDet As RptFrmInsentifPrint
        Dim conDua As New MySqlConnection
        conDua = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim dsReporInsent As New DSMaster
        DsMaster2.Tables("dtinsentif").Rows.Clear()
        Dim strprinted As String
        Dim DtRead As MySqlDataReader
        Dim strkey As String
        ' Week keys are yyyyMM of the chosen month plus a two-digit week number. Week text "3"
        ' becomes "03" through Right("03", 2), and "12" stays "12". Only DTPTgl1 supplies the
        ' month, for both ends of the range.
        Dim strin1 As String = DTPTgl1.Value.ToString("yyyyMM") + Microsoft.VisualBasic.Right("0" + TBoxMinggu1.Text.Trim, 2)
        Dim strin2 As String = DTPTgl1.Value.ToString("yyyyMM") + Microsoft.VisualBasic.Right("0" + TBoxMinggu2.Text.Trim, 2)
        Dim intor As Integer
        Dim intandx As Boolean
        Dim CmndCompany As MySqlCommand
        Dim strtipe As String
        Dim r1 As DataRow, r2 As DataRow

        Try
            conDua.Open()

            ' Joins the week header (b) to per-salesperson totals (a), per-product lines (c) with
            ' category and type from master_product (d), and per-salesperson counts (e), all on
            ' branch and week. DISTINCT collapses identical joined rows into one.
            strkey = "SELECT DISTINCT b.`week`,b.trdate1,b.trdate2,a.`sales`,a.`insentif_bayar`" + _
                    ",a.`insentif_jual`" + _
                    ",a.`point_final`,a.`point_total`,a.`point_1`,a.`point_2`,a.`point_3`,a.`point_4`" + _
                    ",a.`point_5`,a.`point_6`,a.`point_7`,a.`point_8`,a.`point_9`,c.`product`,d.`category`,d.`tipe`" + _
                    ",c.`insentif`,c.`jual`,c.`total`,e.`jrs_ot`,e.`jkm_ot`,e.`to_ot`,e.`jrs_ao`,e.`jkm_ao`,e.`to_ao`" + _
                    ",e.`tokm_ao`,e.`jo_sp`,e.`jo_vf`,e.`jpos`,e.`jpro`,e.`jhdr`,e.`jhari`" + _
                    " FROM `trdinsfa` a,trhinsfa b,`trdinsfb` c, `master_product` d,`trdinsfc` e" + _
                    " where a.branch=b.branch and a.week=b.week" + _
                    " and a.branch=c.branch and a.week=c.week and a.`sales`=c.`sales`" + _
                    " and c.`product`=d.`product`" + _
                    " and a.branch=e.branch and a.week=e.week and a.`sales`=e.`sales`" + _
                    " and a.branch=@branch and (a.`week` between @week1 and @week2) "

            CmndCompany = New MySqlCommand(strkey, conDua)
            CmndCompany.Parameters.AddWithValue("@branch", strbrax)
            CmndCompany.Parameters.AddWithValue("@week1", strin1)
            CmndCompany.Parameters.AddWithValue("@week2", strin2)
            DtRead = CmndCompany.ExecuteReader
            Do While DtRead.Read
                ' trdate1 and trdate2 are read without a DBNull check. A null here raises an
                ' exception that ends the loop, and the report is still shown with the rows added
                ' so far.
                Dim dt1 As Date = DtRead!trdate1
                Dim dt2 As Date = DtRead!trdate2

                ' Columns are filled by index. The merge filter below reads indexes 1, 3 and 18
                ' under the names periode, sales and nom, so the dtinsentif layout must keep those
                ' positions.
                r1 = DsMaster2.Tables("dtinsentif").NewRow

                r1(0) = CboBra.Text
                r1(1) = IIf(IsDBNull(DtRead!week), 0, DtRead!week)
                r1(2) = dt1.ToString("dd-MMM-yyyy") & " s/d " & dt2.ToString("dd-MMM-yyyy")
                r1(3) = IIf(IsDBNull(DtRead!sales), "", DtRead!sales)
                r1(4) = IIf(IsDBNull(DtRead!point_1), 0, DtRead!point_1)
                r1(5) = IIf(IsDBNull(DtRead!point_2), 0, DtRead!point_2)
                r1(6) = IIf(IsDBNull(DtRead!point_3), 0, DtRead!point_3)
                r1(7) = IIf(IsDBNull(DtRead!point_4), 0, DtRead!point_4)
                r1(8) = IIf(IsDBNull(DtRead!point_5), 0, DtRead!point_5)
                r1(9) = IIf(IsDBNull(DtRead!point_6), 0, DtRead!point_6)
                r1(10) = IIf(IsDBNull(DtRead!point_7), 0, DtRead!point_7)
                r1(11) = IIf(IsDBNull(DtRead!point_8), 0, DtRead!point_8)
                r1(12) = IIf(IsDBNull(DtRead!point_9), 0, DtRead!point_9)
                r1(13) = IIf(IsDBNull(DtRead!point_total), 0, DtRead!point_total)
                r1(14) = IIf(IsDBNull(DtRead!point_final), 0, DtRead!point_final)
                r1(15) = IIf(IsDBNull(DtRead!insentif_jual), 0, DtRead!insentif_jual)
                r1(16) = IIf(IsDBNull(DtRead!insentif_bayar), 0, DtRead!insentif_bayar)

                r1(18) = IIf(IsDBNull(DtRead!product), "", DtRead!product)
                r1(20) = IIf(IsDBNull(DtRead!insentif), 0, DtRead!insentif)
                r1(19) = IIf(IsDBNull(DtRead!jual), 0, DtRead!jual)
                r1(21) = IIf(IsDBNull(DtRead!total), 0, DtRead!total)

                r1(22) = IIf(IsDBNull(DtRead!jrs_ot), 0, DtRead!jrs_ot)
                r1(23) = IIf(IsDBNull(DtRead!jkm_ot), 0, DtRead!jkm_ot)
                r1(24) = IIf(IsDBNull(DtRead!to_ot), 0, DtRead!to_ot)
                r1(25) = IIf(IsDBNull(DtRead!jrs_ao), 0, DtRead!jrs_ao)
                r1(26) = IIf(IsDBNull(DtRead!jkm_ao), 0, DtRead!jkm_ao)
                r1(27) = IIf(IsDBNull(DtRead!to_ao), 0, DtRead!to_ao)
                r1(28) = IIf(IsDBNull(DtRead!tokm_ao), 0, DtRead!tokm_ao)
                r1(29) = IIf(IsDBNull(DtRead!jo_sp), 0, DtRead!jo_sp)
                r1(30) = IIf(IsDBNull(DtRead!jo_vf), 0, DtRead!jo_vf)
                r1(31) = IIf(IsDBNull(DtRead!jpos), 0, DtRead!jpos)
                r1(32) = IIf(IsDBNull(DtRead!jhdr), 0, DtRead!jhdr)
                r1(33) = IIf(IsDBNull(DtRead!jpro), 0, DtRead!jpro)
                r1(34) = IIf(IsDBNull(DtRead!jhari), 0, DtRead!jhari)

                Dim Tipex As String = IIf(IsDBNull(DtRead!tipe), "", DtRead!tipe)
                Dim Catx As Object = IIf(IsDBNull(DtRead!category), 0, DtRead!category)

                ' The category picks the group label: 3 gives "1. SEV", 1 gives "2. Voucher Fisik"
                ' and 2 gives "3. Starter Pack". Any other category leaves column 17 unset.
                If Catx = 1 Then
                    r1(17) = "2. Voucher Fisik"
                ElseIf Catx = 2 Then
                    r1(17) = "3. Starter Pack"
                    ' For starter packs, the product name in column 18 is replaced by a label
                    ' chosen from the type code. Types "1" and "5" blank it, which drops the row
                    ' below, and unlisted types keep the product name.
                    Select Case Tipex
                        Case "1"
                            r1(18) = ""
                        Case "2"
                            r1(18) = "STARONE"
                        Case "3"
                            r1(18) = "MENTARI"
                        Case "4"
                            r1(18) = "IM3"
                        Case "5"
                            r1(18) = ""
                        Case "6"
                            r1(18) = "INDOSAT MOBILE"
                    End Select
                ElseIf Catx = 3 Then
                    r1(17) = "1. SEV"
                End If

                ' Rows with an empty name in column 18 are never added to the report table.
                If r1(18) <> "" Then
                    intandx = False
                    ' Looks for an existing row with the same week, salesperson and name. Quotes
                    ' are doubled for the filter syntax, and the week is inserted unquoted, so it
                    ' must be numeric. On a match, only jual (19) and total (21) are added into
                    ' that row and the new row is discarded. For example, two products both mapped
                    ' to "IM3" for one salesperson in one week end up as one row whose jual is the
                    ' sum of both.
                    For Each r2 In DsMaster2.Tables("dtinsentif").Select("periode=" & r1(1) & " and sales='" & r1(3).ToString.Trim.Replace("'", "''") & "' and nom='" & r1(18).ToString.Trim.Replace("'", "''") & "'", "periode,sales,nom")
                        intandx = True
                        r2(19) = r2(19) + r1(19)
                        r2(21) = r2(21) + r1(21)
                        Exit For
                    Next

                    If intandx = False Then DsMaster2.Tables("dtinsentif").Rows.Add(r1)

                End If

            Loop
            DtRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try

        conDua.Close()

        reporInsentifDet = New RptFrmInsentifPrint
        ' The stamp has the form "Printed by: USER\yyyyMMdd\HHmmss". Each month, day and time part
        ' is padded to two digits by Right("00" & n, 2), so 9 hours, 5 minutes and 7 seconds
        ' become "090507".
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        reporInsentifDet.SetDataSource(DsMaster2)
        reporInsentifDet.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The viewer's previous report is disposed before the new one is assigned, so repeated
        ' previews do not keep old report objects alive.
        If CRptV.ReportSource IsNot reporInsentifDet AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = reporInsentifDet

        ' intPrint is not declared in this form, and it decides whether the viewer offers printing
        ' and export.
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
    ''' Builds the monthly summary: one dtinsentif1 row per salesperson, with weeks 01 to 05 of the
    ''' chosen month spread across five column pairs, each pair holding a week key and the paid
    ''' incentive.
    ''' </summary>
    Sub PSumm(ByVal strbrax As String)
        Dim reporInsentifDet As RptFrmInsentifPrint1

        Dim conDua As New MySqlConnection
        conDua = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim dsReporInsent As New DSMaster
        DsMaster2.Tables("dtinsentif1").Rows.Clear()
        Dim strprinted As String
        Dim DtRead As MySqlDataReader
        Dim strkey As String
        Dim intor As Integer
        Dim intandx As Boolean
        Dim CmndCompany As MySqlCommand
        Dim strkeyx As String
        Dim strperiodex As String
        Dim r1 As DataRow, r2 As DataRow

        Try
            conDua.Open()

            strkey = "SELECT DISTINCT b.`week`,a.`sales`,a.`insentif_bayar`" + _
                   " FROM `trdinsfa` a,trhinsfa b" + _
                   " where a.branch=b.branch and a.week=b.week" + _
                   " and a.branch=@branch and (a.`week` between @week1 and @week2) "

            CmndCompany = New MySqlCommand(strkey, conDua)
            CmndCompany.Parameters.AddWithValue("@branch", strbrax)
            ' The custom date format copies the trailing digits literally, giving keys from
            ' yyyyMM01 to yyyyMM05. The week boxes are not read in this mode.
            CmndCompany.Parameters.AddWithValue("@week1", DTPTgl1.Value.ToString("yyyyMM01"))
            CmndCompany.Parameters.AddWithValue("@week2", DTPTgl1.Value.ToString("yyyyMM05"))
            DtRead = CmndCompany.ExecuteReader
            Do While DtRead.Read
                ' strkeyx holds the week key and strperiodex holds the salesperson. intor is an
                ' Integer, so the paid incentive is converted to a whole number before it is
                ' summed.
                strkeyx = IIf(IsDBNull(DtRead!week), 0, DtRead!week)
                intor = IIf(IsDBNull(DtRead!insentif_bayar), 0, DtRead!insentif_bayar)

                strperiodex = IIf(IsDBNull(DtRead!sales), "", DtRead!sales)

                intandx = False
                ' Only one row per salesperson is ever created, so this loop updates the first
                ' match and stops.
                For Each r1 In DsMaster2.Tables("dtinsentif1").Select("sales='" & strperiodex.Replace("'", "''") & "'", "sales")
                    ' The last two characters of the week key pick the column pair. A week ending
                    ' in "03" writes the key to column 6 and adds the amount to column 7. Keys
                    ' ending in anything else change nothing but still mark the salesperson as
                    ' found.
                    Select Case Microsoft.VisualBasic.Right(strkeyx, 2).Trim
                        Case "01"
                            r1(2) = strkeyx
                            r1(3) = r1(3) + intor
                        Case "02"
                            r1(4) = strkeyx
                            r1(5) = r1(5) + intor
                        Case "03"
                            r1(6) = strkeyx
                            r1(7) = r1(7) + intor
                        Case "04"
                            r1(8) = strkeyx
                            r1(9) = r1(9) + intor
                        Case "05"
                            r1(10) = strkeyx
                            r1(11) = r1(11) + intor
                    End Select
                    intandx = True
                    Exit For
                Next

                ' A salesperson seen for the first time gets a new row with the combo text and the
                ' salesperson. The new row then gets the same week placement as above.
                If intandx = False Then
                    r2 = DsMaster2.Tables("dtinsentif1").NewRow

                    r2(0) = CboBra.Text
                    r2(1) = strperiodex

                    Select Case Microsoft.VisualBasic.Right(strkeyx, 2).Trim
                        Case "01"
                            r2(2) = strkeyx
                            r2(3) = r2(3) + intor
                        Case "02"
                            r2(4) = strkeyx
                            r2(5) = r2(5) + intor
                        Case "03"
                            r2(6) = strkeyx
                            r2(7) = r2(7) + intor
                        Case "04"
                            r2(8) = strkeyx
                            r2(9) = r2(9) + intor
                        Case "05"
                            r2(10) = strkeyx
                            r2(11) = r2(11) + intor
                    End Select
                    DsMaster2.Tables("dtinsentif1").Rows.Add(r2)

                End If

            Loop
            DtRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try

        conDua.Close()

        reporInsentifDet = New RptFrmInsentifPrint1
        strprinted = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)

        reporInsentifDet.SetDataSource(DsMaster2)
        ' The summary report also receives the chosen month, formatted as "MMM yyyy".
        reporInsentifDet.SetParameterValue("strperiod", DTPTgl1.Value.ToString("MMM yyyy"))
        reporInsentifDet.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        If CRptV.ReportSource IsNot reporInsentifDet AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = reporInsentifDet

        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RBtn1_CheckedChanged(sender As Object, e As EventArgs) Handles RBtn1.CheckedChanged
        ' Detail mode uses the week range, so its inputs are shown. Summary mode hides them
        ' because PSumm always reads weeks 01 to 05.
        Label3.Visible = True
        Label4.Visible = True
        TBoxMinggu1.Visible = True
        TBoxMinggu2.Visible = True
    End Sub

    Private Sub RBtn2_CheckedChanged(sender As Object, e As EventArgs) Handles RBtn2.CheckedChanged
        Label3.Visible = False
        Label4.Visible = False
        TBoxMinggu1.Visible = False
        TBoxMinggu2.Visible = False
    End Sub
End Class
