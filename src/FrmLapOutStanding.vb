' Builds an outstanding purchase-order report for the current branch. On load, the branch's
' suppliers are read into DtSup and bound to the supplier combo. On preview, the date range and
' supplier are checked, and the PO lines that still have quantity left open are read into a typed
' dataset. Supplier codes are swapped for names through DtSup, and the dataset goes to the report
' viewer. Load must run before preview so the lookup table is filled.
Imports MySql.Data.MySqlClient
Public Class FrmLapOutStanding
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim EMCorpuser1 As New NorneMexUser
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mycommand As MySqlCommand
    ''' <summary>
    ''' Holds the supplier name in column 0 and the code in column 1. It is filled once in Load,
    ''' bound to CBoSup and searched by code during preview.
    ''' </summary>
    Dim DtSup As New DataTable
    Dim MySql As String

    Private Sub FrmLapOutStanding_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dtp1.Select()
    End Sub

    Private Sub FrmLapOutStanding_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Applies the same rights key as Load each time the form gets focus, not only once.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "lappembelian1")
    End Sub

    Private Sub FrmLapOutStanding_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "lappembelian1")
        ' Column order matters: preview reads ActiveRow.Cells(1) as the code and rowFound(0) as
        ' the name. Each variable gets its own New column.
        Dim MyDtColom1, MyDtColom2 As New System.Data.DataColumn
        MyDtColom1.ColumnName = "Supplier"
        MyDtColom2.ColumnName = "Kode"
        DtSup.Columns.Add(MyDtColom1)
        DtSup.Columns.Add(MyDtColom2)
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Try
            mycn.Open()

            MySql = "select name, code from master_supplier where `branch`=@branch order by name"
            mycommand = New MySqlCommand(MySql, mycn)
            mycommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim MyReader As MySqlDataReader = mycommand.ExecuteReader
            While MyReader.Read
                Dim MyDtRow As DataRow = DtSup.NewRow()
                ' A NULL name or code is stored as an empty string, so neither the combo nor the
                ' lookup holds DBNull.
                MyDtRow(0) = IIf(IsDBNull(MyReader("name")) = True, "", MyReader("name"))
                MyDtRow(1) = IIf(IsDBNull(MyReader("code")) = True, "", MyReader("code"))
                DtSup.Rows.Add(MyDtRow)
            End While
            MyReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Try whether or not the query failed. After a failure, the combo still
        ' binds to whatever rows were loaded.
        mycn.Close()
        CBoSup.DataSource = DtSup
        CBoSup.DisplayLayout.Bands(0).Columns(0).Width = 200
        CBoSup.DisplayLayout.Bands(0).Columns(1).Width = 60
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMin.Click
        ' Toggles the criteria box between collapsed (30) and expanded (86). The viewer's top
        ' padding moves with it so the report is not hidden under the box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 86
            LblMin.Text = "-"
            CRptV.DockPadding.Top = 100
        Else
            LblMin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Dtp1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtp1.ValueChanged
        ' Changing the start date resets the end date to the same day, so the end date has to be
        ' chosen after the start.
        Dtp2.Value = Dtp1.Value
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Fixed-width yyyyMMdd digit strings compare in the same order as the dates, and the time
        ' of day is ignored.
        If Dtp1.Value.ToString("yyyyMMdd") > Dtp2.Value.ToString("yyyyMMdd") Then
            ErrProv.SetError(Dtp1, "Salah input, Tgl dari lebih besar dari tgl sampai dengan")
            Dtp1.Focus()
            Exit Sub
        End If
        Dim sKriteria = ""
        ' With neither button checked, no PO-type filter is added. The second check runs last, so
        ' it decides if both are set.
        If (Rbtn1.Checked) Then
            sKriteria = " and a.jenis_po='1' "
        End If

        If (Rbtn2.Checked) Then
            sKriteria = " and a.jenis_po='2' "
        End If

        Dim CnAcc As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim MyNome As String = ""

        Dim mySupc As String = ""
        ' Empty text means all suppliers. Text that matches no combo row is rejected instead of
        ' being ignored.
        If (CBoSup.Text.Trim = "") Then
        ElseIf CBoSup.ActiveRow Is Nothing Then
            ErrProv.SetError(CBoSup, "Supplier tidak ditemukan")
            Me.Cursor = Cursors.Default
            CBoSup.Focus()
            Exit Sub
        Else
            mySupc = CBoSup.ActiveRow.Cells(1).Text.Trim
        End If
        CnAcc = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim DS As New DSLapPembelian
        Try
            CnAcc.Open()
            ' Cleared so each preview shows only this run's rows.
            DS.Tables("DtOutSPO").Clear()
            Dim Myformcode As String
            Myformcode = NorneMexTra1.F_formcode("POF")
            ' The two queries differ only in the cd_sup filter. @cdsup is added either way but is
            ' used only when a supplier is chosen. The dates are placed inline as yyyyMMdd
            ' numbers.
            If mySupc.Trim = "" Then
                MyNome = "select a.`trno`,a.`trdate`,a.`cd_sup`,a.`dt_del`,b.`product`,c.`desc` as nmprod,b.price,b.`qty`, b.`qty_del`,b.`qty_issue`,b.`qty_receive`"
                ' A line is kept while qty minus delivered, issued and received is above zero. For
                ' example, 10-(3+2+5)=0 is dropped, and 10-(3+2+4)=1 is kept.
                MyNome = MyNome & " from `trhpofa` a,`trdpofa` b, `master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`branch`=b.`branch` " & sKriteria & " and b.`qty`-(b.`qty_del`+b.`qty_issue`+b.`qty_receive`)>0 and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ") order by a.`trno`,b.`product`"
            Else

                MyNome = "select a.`trno`,a.`trdate`,a.`cd_sup`,a.`dt_del`,b.`product`,c.`desc` as nmprod,b.price,b.`qty`, b.`qty_del`,b.`qty_issue`,b.`qty_receive`"
                MyNome = MyNome & " from `trhpofa` a,`trdpofa` b, `master_product` c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`branch`=b.`branch` " & sKriteria & " and b.`qty`-(b.`qty_del`+b.`qty_issue`+b.`qty_receive`)>0 and a.`branch`=@branch AND (a.`trdate` BETWEEN " & Dtp1.Value.ToString("yyyyMMdd") & " AND " & Dtp2.Value.ToString("yyyyMMdd") & ") and a.`cd_sup`=@cdsup order by a.`trno`,b.`product`"
            End If

            Dim mycommand2 As New MySqlCommand(MyNome, CnAcc)
            mycommand2.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mycommand2.Parameters.AddWithValue("@cdsup", mySupc)
            Dim Myreader2 As MySqlDataReader = mycommand2.ExecuteReader

            While Myreader2.Read
                Dim MyDtRow As DataRow = DS.Tables("DtOutSPO").NewRow()
                ' Indexes follow the DtOutSPO layout. Column 4 joins the form-code prefix and the
                ' transaction number with a dot, so prefix "X" and trno 123 give "X.123".
                MyDtRow(5) = IIf(IsDBNull(Myreader2("trno")) = True, 0, Myreader2("trno"))
                MyDtRow(4) = Myformcode.Trim & "." & MyDtRow(5)
                MyDtRow(6) = Myreader2("trdate")
                MyDtRow(7) = IIf(IsDBNull(Myreader2("cd_sup")) = True, "", Myreader2("cd_sup"))
                MyDtRow(8) = IIf(IsDBNull(Myreader2("product")) = True, "", Myreader2("product"))
                MyDtRow(9) = IIf(IsDBNull(Myreader2("nmprod")) = True, "", Myreader2("nmprod"))
                MyDtRow(10) = IIf(IsDBNull(Myreader2.GetDecimal("qty")) = True, 0, Myreader2.GetDecimal("qty"))
                ' Column 11 sums the delivered and received quantities, and column 12 holds the
                ' issued quantity, so the report gets three separate figures from four fields.
                MyDtRow(11) = IIf(IsDBNull(Myreader2.GetDecimal("qty_del")) = True, 0, Myreader2.GetDecimal("qty_del")) + IIf(IsDBNull(Myreader2.GetDecimal("qty_receive")) = True, 0, Myreader2.GetDecimal("qty_receive"))
                MyDtRow(12) = IIf(IsDBNull(Myreader2.GetDecimal("qty_issue")) = True, 0, Myreader2.GetDecimal("qty_issue"))
                MyDtRow(13) = Myreader2("dt_del")
                MyDtRow(14) = IIf(IsDBNull(Myreader2("price")) = True, 0, Myreader2("price"))

                Dim drFound() As DataRow
                ' Swaps the supplier code for its name. Single quotes are doubled for the Select
                ' filter syntax. If no match is found, the code is left as it is.
                drFound = DtSup.Select("kode='" & MyDtRow(7).ToString.Trim.Replace("'", "''") & "'", "kode")
                Dim rowFound As DataRow
                For Each rowFound In drFound
                    MyDtRow(7) = rowFound(0)
                    Exit For
                Next
                DS.Tables("DtOutSPO").Rows.Add(MyDtRow)
            End While

            Myreader2.Close()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Closed whether or not the read failed. The report is then shown with whatever rows were
        ' added.
        CnAcc.Close()

        Dim _Preview As New RptFrmOutSPembelianPrint
        ' Hours, minutes and seconds are zero-padded, so 9:05:07 prints as "090507".
        Dim MyPrinted As String = "Printed by: " & NorneMexMod.strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' Shown as the report period parameter, for example "01-Jan-2024  s/d  31-Jan-2024" style
        ' text built from both pickers.
        Dim cPeriod As String = Dtp1.Value.ToString("dd-MMM-yyyy") & "  s/d  " & Dtp2.Value.ToString("dd-MMM-yyyy")
        _Preview.SetDataSource(DS)
        _Preview.SetParameterValue("strprinted", MyPrinted)
        _Preview.SetParameterValue("strperiod", cPeriod)
        CRptV.Visible = True
        ' The previous report object is disposed before it is replaced, so repeated previews do
        ' not keep old reports open.
        If CRptV.ReportSource IsNot _Preview AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = _Preview

        ' Only intPrint 1 turns on the viewer's print and export buttons. Any other value hides
        ' both.
        If NorneMexMod.intPrint = 1 Then
            Me.CRptV.ShowPrintButton = True
            Me.CRptV.ShowExportButton = True
        Else
            Me.CRptV.ShowPrintButton = False
            Me.CRptV.ShowExportButton = False
        End If
        Me.Cursor = Cursors.Default


    End Sub
End Class
