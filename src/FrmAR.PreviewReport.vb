' Builds and shows a receivables report. Choosing a branch loads that branch's salespeople, teams
' and sub-branches into DtSales and DtBra1. The preview button turns the chosen branch into a code
' and runs SA_invoice and P_invoice with it. It then prunes the rows of DSKas1's DtAr table and
' binds DSKas1 to one of four Crystal reports in CRptV, picked by RBtn1 to RBtn4. RBtn3 and RBtn4
' first merge DtAr into one row per salesperson, and RBtn4 also takes values from dtar and
' DtSales, so the branch selection has to load DtSales before that preview.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pressing Enter in the salesperson picker moves focus to the preview button, so the report
    ''' can be started from the keyboard.
    ''' </summary>
    Private Sub Cbosales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoSales.KeyUp
        If e.KeyCode = Keys.Enter Then
            BtnPreview.Focus()
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: check and resolve the branch code, resolve the optional
    ''' sub-branch into strCabang, set the period caption, run SA_invoice and P_invoice for that
    ''' code, drop empty DtAr rows, then reshape and bind the report for whichever radio button is
    ''' checked.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim MyConn As New MySqlConnection
        Cursor = Cursors.WaitCursor
        Dim strbrai As String = strgbra

        ' A visible branch combo must have a value. When it is empty, the error provider flags it
        ' and the method returns before touching any data, resetting the cursor it has just set.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' DtBra pairs display text in column 0 with a code in column 1, and the code replaces the
        ' default strgbra. If no row matches the text, strgbra is kept.
        If CboBra.Visible = True Then
            For Each dr As DataRow In DtBra.Rows
                If CboBra.Text = dr(0) Then
                    strbrai = dr(1)
                    Exit For
                End If
            Next
        End If
        Dim emp As String = ""

        ' Column 1 of the active salesperson row holds the code loaded in CboBra_ValueChanged.
        ' Empty text or no active row leaves emp empty.
        If CBoSales.Text <> "" AndAlso CBoSales.ActiveRow IsNot Nothing Then
            emp = CBoSales.ActiveRow.Cells(1).Text
        End If
        ' strCabang is reset on every preview so a sub-branch from an earlier run does not carry
        ' over. It is set only when CboBra1's text matches a DtBra1 name, and then takes that
        ' row's code.
        strCabang = ""
        If CboBra1.Text <> "" Then
            strCabang = ""
            For Each dr As DataRow In DtBra1.Rows
                If CboBra1.Text = dr(0) Then
                    strCabang = dr(1)
                    Exit For
                End If
            Next
        End If

        ' dtar is emptied before SA_invoice and P_invoice run, so RBtn4's lookup sees nothing left
        ' from an earlier preview.
        dtar.Rows.Clear()

        ' The caption is two dd-MM-yyyy dates joined by s/d. When a sub-branch is chosen, its name
        ' is appended in parentheses.
        strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        If CboBra1.Text <> "" Then
            strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy") & " ( " & CboBra1.Text & " ) "
        End If

        SA_invoice(strbrai)
        P_invoice(strbrai)
        Dim A As Integer
        Dim DRow As DataRow

        ' Removes rows whose columns 7, 9 and 13 are all zero. The loop bound is fixed when the
        ' loop starts, so the A < Count check stops reads past the end once rows leave the
        ' collection. Stepping A back makes the next pass re-read the index that the following row
        ' moved into.
        For A = 0 To DSKas1.Tables("DtAr").Rows.Count - 1
            If A < DSKas1.Tables("DtAr").Rows.Count Then
                DRow = DSKas1.Tables("DtAr").Rows(A)
                If DRow(7) = 0 And DRow(9) = 0 And DRow(13) = 0 Then
                    DRow.Delete()
                    A = A - 1
                End If
                DRow = Nothing
            End If
        Next

        If RBtn1.Checked = True Then
            Dim rptdoc As New RptARsales
            ' The stamp reads Printed by: USER\yyyyMMdd\HHmmss. Each part is padded by prefixing
            ' 00 and keeping the last two characters: month 5 gives 005, then 05, and month 12
            ' gives 0012, then 12.
            Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptdoc.SetDataSource(DSKas1)
            rptdoc.SetParameterValue("strprinted", strprint)
            CRptV.Visible = True
            ' The previous report object is disposed before it is replaced, so repeated previews
            ' do not keep old documents alive. The IsNot check avoids disposing the object that is
            ' about to be shown.
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            ' Only an intPrint of exactly 1 shows the print and export buttons; any other value
            ' hides both.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        ' Same binding steps, using the RptARCab layout over the unmerged DtAr rows.
        If RBtn2.Checked = True Then
            Dim rptdoc As New RptARCab
            Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptdoc.SetDataSource(DSKas1)
            rptdoc.SetParameterValue("strprinted", strprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        ' Merges DtAr into one row per salesperson before binding RptARMutasi. For each row of a
        ' snapshot sorted by cabang and sales, an inner pass sums five money columns over every
        ' current row with the same sales value. It keeps the first match, deletes the rest and
        ' writes the totals onto the outer row. Matching uses sales alone, so one salesperson's
        ' rows under different cabang values merge as well.
        If RBtn3.Checked = True Then
            Dim ar As Decimal = 0
            Dim akhir As Decimal = 0
            Dim sa As Decimal = 0
            Dim jual As Decimal = 0
            Dim bya As Decimal = 0

            Dim jmldt As Integer = 0
            Dim sls As String
            For Each DrAR As DataRow In DSKas1.Tables("DtAr").Select("", "cabang,sales")
                ' Reading an outer row that an earlier inner pass deleted throws, and the empty
                ' Catch skips it. For example, three rows for one salesperson with rpjual 100, 50
                ' and 25 leave a single row with rpjual 175.
                Try
                    sls = DrAR("sales")
                    ar = 0
                    akhir = 0
                    sa = 0
                    jual = 0
                    bya = 0
                    jmldt = 0
                    ' Select returns only current rows, so deleted rows are not counted twice. The
                    ' first match in this order is the outer row itself, which is why a jmldt
                    ' above 1 marks a duplicate.
                    For Each Row As DataRow In DSKas1.Tables("DtAr").Select("", "cabang,sales")
                        If sls = Row("sales") Then
                            jmldt = jmldt + 1
                            ar = ar + Row("saho")
                            akhir = akhir + Row("sacab")
                            sa = sa + Row("rpjual")
                            jual = jual + Row("rpbank")
                            bya = bya + Row("rpkas")
                            If jmldt > 1 Then
                                Row.Delete()
                            End If

                        End If

                    Next
                    ' sa, jual and bya hold the rpjual, rpbank and rpkas totals, so their names do
                    ' not match the columns they fill.
                    DrAR("saho") = ar
                    DrAR("sacab") = akhir
                    DrAR("rpjual") = sa
                    DrAR("rpbank") = jual
                    DrAR("rpkas") = bya
                Catch ex As Exception

                End Try

            Next
            Dim rptdoc As New RptARMutasi
            Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptdoc.SetDataSource(DSKas1)
            rptdoc.SetParameterValue("strprinted", strprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        ' Runs the same per-salesperson merge as RBtn3, then overrides saho and sacab from dtar
        ' and fills team from DtSales before binding RptARMutasiTeam.
        If RBtn4.Checked = True Then
            Dim ar As Decimal = 0
            Dim akhir As Decimal = 0
            Dim sa As Decimal = 0
            Dim jual As Decimal = 0
            Dim bya As Decimal = 0

            Dim jmldt As Integer = 0
            Dim sls As String
            For Each DrAR As DataRow In DSKas1.Tables("DtAr").Select("", "cabang,sales")
                Try
                    sls = DrAR("sales")
                    ar = 0
                    akhir = 0
                    sa = 0
                    jual = 0
                    bya = 0
                    jmldt = 0
                    For Each Row As DataRow In DSKas1.Tables("DtAr").Select("", "cabang,sales")
                        If sls = Row("sales") Then
                            jmldt = jmldt + 1
                            ar = ar + Row("saho")
                            akhir = akhir + Row("sacab")
                            sa = sa + Row("rpjual")
                            jual = jual + Row("rpbank")
                            bya = bya + Row("rpkas")
                            If jmldt > 1 Then
                                Row.Delete()
                            End If

                        End If

                    Next
                    DrAR("saho") = ar
                    DrAR("sacab") = akhir
                    DrAR("rpjual") = sa
                    DrAR("rpbank") = jual
                    DrAR("rpkas") = bya
                Catch ex As Exception

                End Try

            Next

            Dim sah As Decimal = 0
            Dim sac As Decimal = 0
            jmldt = 0
            For Each Row As DataRow In DSKas1.Tables("DtAr").Select("", "cabang,sales")
                sls = Row("sales")
                ' Single quotes are doubled so a name that contains one stays a valid filter
                ' literal. The first dtar match supplies columns 2 and 3 as saho and sacab; with
                ' no match, the merged totals stay.
                For Each DrAR As DataRow In dtar.Select("sales='" & sls.Replace("'", "''") & "'", "sales")
                    Row("saho") = DrAR(2)
                    Row("sacab") = DrAR(3)
                    Exit For
                Next

                ' sls is compared, trimmed, against DtSales column 0, the name loaded in
                ' CboBra_ValueChanged. Column 2 there already holds a team name rather than a team
                ' code. A blank team falls back to the salesperson's own name, and a salesperson
                ' missing from DtSales keeps the team DtAr already had.
                For Each Row2 As DataRow In DtSales.Rows
                    If Row2(0).ToString.Trim = sls.Trim Then
                        If Row2(2).ToString.Trim = "" Then
                            Row("team") = sls
                            Exit For
                        Else
                            Row("team") = Row2(2)
                            Exit For
                        End If

                    End If
                Next
            Next


            Dim rptdoc As New RptARMutasiTeam
            Dim strprint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptdoc.SetDataSource(DSKas1)
            rptdoc.SetParameterValue("strprinted", strprint)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptdoc AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptdoc
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Reloads the salesperson and sub-branch lists for the selected branch, resolving the branch
    ''' code from DtBra as the preview does. The three queries share one connection, and each reader
    ''' is closed before the next command runs, because a MySQL connection allows only one open
    ''' reader.
    ''' </summary>
    Private Sub CboBra_ValueChanged(sender As Object, e As System.EventArgs) Handles CboBra.ValueChanged
        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim MyRead As MySqlDataReader
        Dim strbrai As String = strgbra

        If CboBra.Visible = True Then
            For Each dr As DataRow In DtBra.Rows
                If CboBra.Text = dr(0) Then
                    strbrai = dr(1)
                    Exit For
                End If
            Next
        End If

        Dim _Name, _Code As String
        Try
            MyConn.Open()
            ' Cleared before refilling so that switching branches replaces the salespeople instead
            ' of appending to them. Rows are stored as name, code, team.
            DtSales.Rows.Clear()
            mySQL = "select `code`, `name`,`team` from `master_sales` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strbrai)
            MyRead = myCommand.ExecuteReader
            Dim strteam As String
            While MyRead.Read
                ' NULL columns become empty strings, so later Trim and comparison calls never meet
                ' DBNull.
                _Name = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))
                _Code = IIf(IsDBNull(MyRead.Item("code")), "", MyRead.Item("code"))
                strteam = IIf(IsDBNull(MyRead.Item("team")), "", MyRead.Item("team"))
                Dim NewDtP As DataRow = DtSales.NewRow
                NewDtP(0) = _Name
                NewDtP(1) = _Code
                NewDtP(2) = strteam
                DtSales.Rows.Add(NewDtP)
            End While
            MyRead.Close()

            ' Must run after DtSales is filled. Each team with a non-empty name replaces the
            ' matching team code in column 2 with that name, so team code T1 named North becomes
            ' North.
            mySQL = "select `code`, `name`,`leader` from `master_sales_team` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strbrai)
            MyRead = myCommand.ExecuteReader
            Dim strsls2 As String
            While MyRead.Read
                _Code = IIf(IsDBNull(MyRead.Item("code")), "", MyRead.Item("code"))
                strsls2 = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))
                If strsls2 <> "" Then
                    For Each dr As DataRow In DtSales.Rows
                        If dr(2).ToString.Trim = _Code.Trim Then
                            dr(2) = strsls2
                        End If
                    Next
                End If

            End While
            MyRead.Close()

            ' Get Cabang
            DtBra1.Rows.Clear()
            ' Fills DtBra1 with name and code pairs for the selected branch. BtnPreview_Click maps
            ' CboBra1's text through this table into strCabang.
            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strbrai)
            MyRead = myCommand.ExecuteReader
            While MyRead.Read
                _Name = IIf(IsDBNull(MyRead.Item("name")), "", MyRead.Item("name"))
                _Code = IIf(IsDBNull(MyRead.Item("code")), "", MyRead.Item("code"))
                Dim NewDtP As DataRow = DtBra1.NewRow
                NewDtP(0) = _Name
                NewDtP(1) = _Code
                DtBra1.Rows.Add(NewDtP)
            End While
            MyRead.Close()
        Catch ex As Exception
            ' After a failure the message is shown, and the code still goes on to close the
            ' connection and rebind the combo to whatever DtSales holds.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn.Close()
        ' Binding happens after the table is filled. Column 0, the name, is made wide and column
        ' 1, the code, narrow.
        CBoSales.DataSource = DtSales
        CBoSales.DisplayLayout.Bands(0).Columns(0).Width = 250
        CBoSales.DisplayLayout.Bands(0).Columns(1).Width = 40
    End Sub

End Class
