' A deposit report form: it reads one branch's salesperson deposit data from MySQL into the shared
' dataset DSApiSD1 and shows it in the report viewer CRptV. On load it fills DtBra with the
' branches linked to the user's group and preselects the branch whose code matches strgbra; the
' branch picker is shown only when the query returned more than one branch. Preview checks that
' both dates fall in one month and turns the chosen branch name back into a code. It then calls
' Ptampil1, which builds per-salesperson balance rows in DtDep1, or Ptampil2, which lists single
' deposit transactions in DtDep2. Both builders set the report parameters and swap the viewer's
' source.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms

Public Class FrmApiSDDepositPrint
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL, strcompany, strperiod As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Holds both DtDep1 and DtDep2; each builder clears only its own table before refilling it.
    ''' </summary>
    Public DSApiSD1 As New DSApiSD
    ''' <summary>
    ''' Branch lookup table: column 0 is the name and column 1 is the code, because the columns are
    ''' added in that order below.
    ''' </summary>
    Public DtBra As New DataTable

    ''' <summary>
    ''' Runs on every focus return, not only at load, so the form follows the parent's current
    ''' width: it is capped at 900 and the height stays 504, e.g. a 760-wide parent gives 760x504.
    ''' </summary>
    Private Sub FrmApiSDDepositPrint_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim frmMainForm As FrmMain = CType(Me.MdiParent, FrmMain)
        Dim myfrmrights As New NorneMexUser
        myfrmrights.F_frmrights(strgrp, "apisd1")

        If frmMainForm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(frmMainForm.Width, 504)
        End If
    End Sub

    Private Sub FrmApiSDDepositPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myfrmrights As New NorneMexUser
        myfrmrights.F_frmrights(strgrp, "apisd1")
        ' Counts the branch rows read; it stays 0 if the query fails, which hides the picker
        ' below.
        Dim myState As Integer

        If Me.ParentForm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Me.ParentForm.Width, 504)
        End If

        Dim WSAVECOL, WSAVECOL1 As DataColumn
        WSAVECOL = New DataColumn
        WSAVECOL1 = New DataColumn
        WSAVECOL.Caption = "Kode"
        WSAVECOL1.Caption = "Nama"
        ' The name column goes in first, so index 0 is the name and index 1 is the code; the
        ' preselect loop and BtnPreview_Click index by that order.
        DtBra.Columns.Add(WSAVECOL1)
        DtBra.Columns.Add(WSAVECOL)

        Dim MyConnet1 As New MySqlConnection
        MyConnet1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyConnet1.Open()

            ' The group by on a.branch collapses a branch that is linked to the group more than
            ' once into a single row.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, MyConnet1)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            Dim reader As MySqlDataReader
            reader = myCommand.ExecuteReader
            Dim DR1 As DataRow
            While reader.Read
                DR1 = DtBra.NewRow
                ' NULL values become empty strings so the later trimmed text comparisons never
                ' meet DBNull.
                DR1.Item(0) = IIf(IsDBNull(reader.Item("name")) = True, "", reader.Item("name"))
                DR1.Item(1) = IIf(IsDBNull(reader.Item("branch")) = True, "", reader.Item("branch"))
                DtBra.Rows.Add(DR1)
                myState = myState + 1
            End While
            reader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Sits outside the Try, so the connection is closed even after a reported error; the load
        ' carries on with whatever rows were read.
        MyConnet1.Close()

        CboBra.DataSource = DtBra
        ' Set Width of Cabang Name
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        ' Shows the name of the branch whose trimmed code equals strgbra; if no code matches, the
        ' text stays empty and Preview rejects it while the picker is visible.
        For i As Integer = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i)(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i)(0)
                Exit For
            End If
        Next

        ' With two or more branches the user may choose; with one or none the picker is hidden and
        ' Preview keeps strgbra as the code.
        If myState > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub
 
    ''' <summary>
    ''' Toggles the criteria box between collapsed (30) and expanded (122) and moves the viewer's
    ''' top padding (44 or 130) so the report stays below the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' Key-up chain: combo to Dtp1 to Dtp2 to Preview. Any key, arrows included, moves focus on.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dtp1.Focus()
    End Sub

    Private Sub DTP1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Dtp1.KeyUp
        Dtp2.Focus()
    End Sub

    Private Sub DTP2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Dtp2.KeyUp
        BtnPreview.Focus()
    End Sub
 
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim MyConnection1 As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        ' Default branch code, used as is when the picker is hidden or no name matches.
        Dim strbra As String = strgbra
        ' The range must sit in one calendar month and must not run backwards: 05-03 to 28-03
        ' passes, 28-03 to 02-04 fails on month. Ptampil1 depends on this because its queries
        ' start from the first of Dtp1's month.
        If Dtp1.Value.Month <> Dtp2.Value.Month Or Dtp1.Value.Year <> Dtp2.Value.Year Or Dtp2.Value.Date < Dtp1.Value.Date Then
            ErrProv.SetError(Dtp2, "Harus dalam bulan yang sama")
            Dtp2.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Maps the displayed name back to its code by trimmed name match; if two branches share a
        ' name, the first row wins.
        If CboBra.Visible = True Then
            For Each dr As DataRow In DtBra.Rows
                If CboBra.Text.Trim = dr(0).ToString.Trim Then
                    strbra = dr(1)
                    Exit For
                End If
            Next
        End If

        ' The two radio checks are independent; if neither is checked, nothing is rendered.
        If Rbtn1.Checked = True Then Call Ptampil1(strbra)
        If RBtn2.Checked = True Then Call Ptampil2(strbra)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' DtDep1 rows are keyed by salesperson name. Column 1 is the opening balance, 2 the deposits
    ''' in range, 3 the withdrawals in range, 4 the sdb_sms totals in range, and 5 the closing
    ''' balance, 1+2-(3+4). Each of the three sources merges into an existing row found by name, or
    ''' adds a new row.
    ''' </summary>
    Public Sub Ptampil1(ByVal strbra As String)
        Dim MyConnection1 As New MySqlConnection
        Dim tgl, strsls As String
        Dim tgl1, tgl2 As String

        Dim Reader1 As MySqlDataReader
        Dim mySQL As String = ""
        MyConnection1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        tgl1 = Dtp1.Value.ToString("yyyyMMdd")
        ' Lower bound for the date queries is the first of Dtp1's month, not Dtp1 itself. Rows
        ' from that day up to the day before Dtp1 are folded into the opening balance: with Dtp1
        ' on the 15th, a deposit on the 10th goes to column 1.
        tgl = Dtp1.Value.ToString("yyyyMM") + "01"
        tgl2 = Dtp2.Value.ToString("yyyyMMdd")
        strperiod = "Periode :" & Dtp1.Value.ToString("dd-MM-yyyy") & "   s/d   " & Dtp2.Value.ToString("dd-MM-yyyy")
        Dim dblpoint As Decimal
        Dim ketcheck As Boolean
        DSApiSD1.Tables("DtDep1").Rows.Clear()
        Dim xgetstawal() As DataRow
        Dim xdrowsaldoawal As DataRow
        Dim newtgl As Date
        Dim newnet As String
        Dim drowsaldo As DataRow
        Dim xCek As String
        Try
            MyConnection1.Open()
            'DATA BBQ HIS
            mySQL = "select  b.`name`,a.`deposit_bbq` from api_sales_ar_limit a, master_sales b where  a.`branch`=b.`branch` AND a.`code`=b.`code` AND a.`deposit_bbq`<>0 AND a.`branch`=@bra"
            ' First source: each nonzero deposit_bbq in the branch, with no date filter, seeds or
            ' adds to the opening balance.
            myCommand = New MySqlCommand(mySQL, MyConnection1)
            myCommand.Parameters.AddWithValue("@bra", strbra)
            Reader1 = myCommand.ExecuteReader
            While Reader1.Read

                strsls = IIf(IsDBNull(Reader1.Item("name")) = True, "", Reader1.Item("name"))
                dblpoint = IIf(IsDBNull(Reader1.Item("deposit_bbq")) = True, "", Reader1.Item("deposit_bbq"))
                ketcheck = False
                ' Single quotes are doubled so a name containing an apostrophe still forms a valid
                ' DataTable.Select filter literal.
                xgetstawal = DSApiSD1.Tables("DtDep1").Select("sales='" & strsls.Trim.Replace("'", "''") & "'", "sales")
                For Each xdrowsaldoawal In xgetstawal
                    xdrowsaldoawal(1) += dblpoint
                    ' Column 5 is recomputed after every change, so the closing balance always
                    ' matches the current columns.
                    xdrowsaldoawal(5) = xdrowsaldoawal(1) + xdrowsaldoawal(2) - (xdrowsaldoawal(3) + xdrowsaldoawal(4))
                    ketcheck = True
                Next
                If ketcheck = False Then
                    drowsaldo = DSApiSD1.Tables("DtDep1").NewRow()
                    drowsaldo(0) = strsls.Trim
                    drowsaldo(1) = dblpoint
                    drowsaldo(5) = dblpoint
                    DSApiSD1.Tables("DtDep1").Rows.Add(drowsaldo)
                End If
            End While
            Reader1.Close()

            'DATA DEPOSITE
            mySQL = "select  a.`tgl`,a.`trno`,a.`jenis`,b.`name`,a.`deposit` from `api_sales_deposit` a, `master_sales` b " & _
                     "where  a.`branch`=b.`branch` AND a.`kd_sls`=b.`code` AND a.`branch`=@bra  " & _
                     "AND (a.`tgl` BETWEEN @tgl1 AND @tgl2) "
            ' Second source: api_sales_deposit rows from the first of the month through Dtp2. A
            ' jenis of "1" is a deposit and "2" a withdrawal; any other value changes no amounts
            ' but still marks the row as found.
            myCommand = New MySqlCommand(mySQL, MyConnection1)
            myCommand.Parameters.AddWithValue("@bra", strbra)
            myCommand.Parameters.AddWithValue("@tgl1", tgl)
            myCommand.Parameters.AddWithValue("@tgl2", tgl2)
            Reader1 = myCommand.ExecuteReader
            While Reader1.Read
                newtgl = Reader1.GetDateTime("tgl")
                newnet = IIf(IsDBNull(Reader1.Item("jenis")) = True, "", Reader1.Item("jenis"))
                strsls = IIf(IsDBNull(Reader1.Item("name")) = True, "", Reader1.Item("name"))
                dblpoint = IIf(IsDBNull(Reader1.Item("deposit")) = True, "", Reader1.Item("deposit"))
                ketcheck = False
                xgetstawal = DSApiSD1.Tables("DtDep1").Select("sales='" & strsls.Trim.Replace("'", "''") & "'", "sales")
                For Each xdrowsaldoawal In xgetstawal
                    ' yyyyMMdd strings sort in the same order as the dates, so this splits entries
                    ' before Dtp1 (opening balance) from those inside the chosen range.
                    If newtgl.ToString("yyyyMMdd") < Dtp1.Value.ToString("yyyyMMdd") Then
                        xCek = newnet.Trim
                        If xCek = "1" Then
                            xdrowsaldoawal(1) += dblpoint
                        ElseIf xCek = "2" Then
                            xdrowsaldoawal(1) -= dblpoint
                        End If
                    Else
                        xCek = newnet.Trim
                        If xCek = "1" Then
                            xdrowsaldoawal(2) += dblpoint
                        ElseIf xCek = "2" Then
                            xdrowsaldoawal(3) += dblpoint
                        End If
                    End If
                    xdrowsaldoawal(5) = xdrowsaldoawal(1) + xdrowsaldoawal(2) - (xdrowsaldoawal(3) + xdrowsaldoawal(4))
                    ketcheck = True
                Next
                If ketcheck = False Then
                    drowsaldo = DSApiSD1.Tables("DtDep1").NewRow()
                    drowsaldo(0) = strsls
                    ' The first entry for a new name sets only its own column plus the closing
                    ' balance: a 50,000 withdrawal dated on Dtp1 gives column 3 = 50000 and column
                    ' 5 = -50000.
                    If newtgl.ToString("yyyyMMdd") < Dtp1.Value.ToString("yyyyMMdd") Then
                        xCek = newnet.Trim
                        If xCek = "1" Then
                            drowsaldo(1) = dblpoint
                            drowsaldo(5) = dblpoint
                        ElseIf xCek = "2" Then
                            drowsaldo(1) = dblpoint * -1
                            drowsaldo(5) = dblpoint * -1
                        End If
                    Else
                        xCek = newnet.Trim
                        If xCek = "1" Then
                            drowsaldo(2) = dblpoint
                            drowsaldo(5) = dblpoint
                        ElseIf xCek = "2" Then
                            drowsaldo(3) = dblpoint
                            drowsaldo(5) = dblpoint * -1
                        End If
                    End If

                    DSApiSD1.Tables("DtDep1").Rows.Add(drowsaldo)
                End If
            End While
            Reader1.Close()

            'DATA SDBSMS

            mySQL = "select  a.`tgl`,a.`trno`,b.`name`,a.`total` from `sdb_sms` a, `master_sales` b " & _
                    "where  a.`branch`=b.`branch` AND a.`cd_sls`=b.`code` AND a.`status`<>'G' AND a.`branch`=@bra  " & _
                    "AND (a.`tgl` BETWEEN @tgl1 AND @tgl2) "
            ' Third source: sdb_sms rows not in status 'G'. The totals always lower the closing
            ' balance, either by cutting the opening balance (before Dtp1) or through column 4.
            myCommand = New MySqlCommand(mySQL, MyConnection1)
            myCommand.Parameters.AddWithValue("@bra", strbra)
            myCommand.Parameters.AddWithValue("@tgl1", tgl)
            myCommand.Parameters.AddWithValue("@tgl2", tgl2)
            Reader1 = myCommand.ExecuteReader
            While Reader1.Read
                newtgl = Reader1.GetDateTime("tgl")
                strsls = IIf(IsDBNull(Reader1.Item("name")) = True, "", Reader1.Item("name"))
                dblpoint = IIf(IsDBNull(Reader1.Item("total")) = True, "", Reader1.Item("total"))
                ketcheck = False
                xgetstawal = DSApiSD1.Tables("DtDep1").Select("sales='" & strsls.Trim.Replace("'", "''") & "'", "sales")
                For Each xdrowsaldoawal In xgetstawal
                    If newtgl.ToString("yyyyMMdd") < Dtp1.Value.ToString("yyyyMMdd") Then
                        xdrowsaldoawal(1) -= dblpoint
                    Else
                        xdrowsaldoawal(4) += dblpoint
                    End If
                    xdrowsaldoawal(5) = xdrowsaldoawal(1) + xdrowsaldoawal(2) - (xdrowsaldoawal(3) + xdrowsaldoawal(4))
                    ketcheck = True
                Next
                If ketcheck = False Then
                    drowsaldo = DSApiSD1.Tables("DtDep1").NewRow()
                    drowsaldo(0) = strsls
                    If newtgl.ToString("yyyyMMdd") < Dtp1.Value.ToString("yyyyMMdd") Then
                        ' Example: a first 20,000 total for a new name dated before Dtp1 gives
                        ' -20000 in both column 1 and column 5.
                        drowsaldo(1) = dblpoint * -1
                        drowsaldo(5) = dblpoint * -1
                    Else
                        drowsaldo(4) = dblpoint
                        drowsaldo(5) = dblpoint * -1
                    End If
                    DSApiSD1.Tables("DtDep1").Rows.Add(drowsaldo)
                End If
            End While
            Reader1.Close()
        Catch myerror As Exception
            ' On error the report is still built below from whatever DtDep1 holds at that point.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConnection1.Close()

        Dim tampil As New RptFrmApiSdDepositPrint
        ' Stamp format is USER\yyyyMMdd\HHmmss, each part zero-padded by Right("00" & n, 2), so
        ' 9:05:07 becomes 090507.
        Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & _
            Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & _
            Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        tampil.SetDataSource(DSApiSD1)
        tampil.SetParameterValue("strprinted", strprinted)
        tampil.SetParameterValue("strperiod", strperiod)
        ' Takes the combo's text even when the picker is hidden, i.e. the preselected name or an
        ' empty string.
        tampil.SetParameterValue("strcab", CboBra.Text)

        CRptV.Visible = True
        ' The previous report object is disposed before it is replaced; since tampil is always new
        ' here, any earlier disposable source is released.
        If CRptV.ReportSource IsNot tampil AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = tampil
        ' Print and export are offered only when intPrint is 1; any other value hides both
        ' buttons.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

    ''' <summary>
    ''' One DtDep2 row per deposit transaction, with no merging. The range runs strictly from Dtp1
    ''' to Dtp2, since tgl1 here is Dtp1's own date.
    ''' </summary>
    Public Sub Ptampil2(ByVal strbra As String)
        Dim MyConnection1 As New MySqlConnection
        Dim tgl1, tgl2 As String

        Dim Reader1 As MySqlDataReader
        Dim mySQL As String = ""
        MyConnection1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        tgl1 = Dtp1.Value.ToString("yyyyMMdd")
        tgl2 = Dtp2.Value.ToString("yyyyMMdd")
        strperiod = "Periode :" & Dtp1.Value.ToString("dd-MM-yyyy") & "   s/d   " & Dtp2.Value.ToString("dd-MM-yyyy")
        Dim newnet As String
        Dim newdrow As DataRow

        DSApiSD1.Tables("DtDep2").Rows.Clear()
        Try
            MyConnection1.Open()

            'DATA DEPOSITE
            mySQL = "select  a.`tgl`,a.`trno`,a.`jenis`,b.`name`,a.`deposit` from `api_sales_deposit` a, `master_sales` b " & _
                     "where  a.`branch`=b.`branch` AND a.`kd_sls`=b.`code` AND a.`branch`=@bra  " & _
                     "AND (a.`tgl` BETWEEN @tgl1 AND @tgl2) "
            myCommand = New MySqlCommand(mySQL, MyConnection1)
            myCommand.Parameters.AddWithValue("@bra", strbra)
            myCommand.Parameters.AddWithValue("@tgl1", tgl1)
            myCommand.Parameters.AddWithValue("@tgl2", tgl2)
            Reader1 = myCommand.ExecuteReader
            While Reader1.Read

                newnet = IIf(IsDBNull(Reader1.Item("jenis")) = True, "", Reader1.Item("jenis"))
                newdrow = DSApiSD1.Tables("DtDep2").NewRow
                newdrow(0) = IIf(IsDBNull(Reader1.Item("trno")) = True, "", Reader1.Item("trno"))
                newdrow(1) = Reader1.GetDateTime("tgl")
                newdrow(3) = IIf(IsDBNull(Reader1.Item("name")) = True, "", Reader1.Item("name"))
                newdrow(4) = IIf(IsDBNull(Reader1.Item("deposit")) = True, "", Reader1.Item("deposit"))
                ' A withdrawal gets its label and a negated amount; any jenis other than "1" or
                ' "2" leaves column 2 unset and the amount as stored.
                Select Case newnet.Trim
                    Case "1"
                        newdrow(2) = "Deposit"
                    Case "2"
                        newdrow(2) = "Tarik Deposit"
                        newdrow(4) = -newdrow(4)
                End Select
                DSApiSD1.Tables("DtDep2").Rows.Add(newdrow)
            End While
            Reader1.Close()


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConnection1.Close()

        ' A different report class from Ptampil1's, bound to the same dataset and given the same
        ' three parameters.
        Dim tampil As New RptFrmApiSdDepositPrint1
        Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & _
            Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & _
            Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        tampil.SetDataSource(DSApiSD1)
        tampil.SetParameterValue("strprinted", strprinted)
        tampil.SetParameterValue("strperiod", strperiod)
        tampil.SetParameterValue("strcab", CboBra.Text)

        CRptV.Visible = True
        If CRptV.ReportSource IsNot tampil AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = tampil
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub
End Class
